' Defines the XML-serializable shapes of a batch load reply and its parts: the reply with rows,
' batch properties, form metadata and row-context window details, and a smaller reply holding only
' one default data form item. Each class keeps values in private fields behind properties whose
' setters store the new value and then raise PropertyChanged with the property's own name. The
' Order numbers fix the sequence in which XmlSerializer writes and expects each class's child
' elements, while BatchSettings maps its values to XML attributes instead. Objects nest by
' reference: BatchLoadReply holds BatchProperties and BatchDataRow arrays, and BatchProperties
' holds BatchRowContextWindowSettings and BatchSettings. No member here validates, computes or
' cross-checks values, so counts, totals and flags stay exactly as assigned or deserialized.
' Option Strict Off lets this file use implicit narrowing conversions and late binding without
' compile errors.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class BatchRowContextWindowSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the view and edit form identifiers, context field, page and record type for the row
    ''' context window; BatchProperties carries one through RowContextWindow. Guid fields are value
    ''' types and are always written by XmlSerializer, while an unset String stays Nothing and its
    ''' element is left out.
    ''' </summary>
    Private viewDataFormTemplateIDField As System.Guid
    
    Private viewDataFormInstanceIDField As System.Guid
    
    Private editDataFormTemplateIDField As System.Guid
    
    Private editDataFormInstanceIDField As System.Guid
    
    Private contextFieldIDField As String
    
    Private pageIDField As System.Guid
    
    Private recordTypeField As String
    
    ''' <summary>
    ''' Once any member of a type has an Order, XmlSerializer requires one on every element member
    ''' of that type, so a new property here needs its own number, and renaming a property changes
    ''' its element name because no ElementName is given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ViewDataFormTemplateID() As System.Guid
        Get
            Return Me.viewDataFormTemplateIDField
        End Get
        Set
            Me.viewDataFormTemplateIDField = value
            ' The setter raises PropertyChanged on every assignment, even one that stores the same
            ' value again, and XmlSerializer also goes through these setters while filling the
            ' object during deserialization.
            Me.RaisePropertyChanged("ViewDataFormTemplateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ViewDataFormInstanceID() As System.Guid
        Get
            Return Me.viewDataFormInstanceIDField
        End Get
        Set
            Me.viewDataFormInstanceIDField = value
            Me.RaisePropertyChanged("ViewDataFormInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property EditDataFormTemplateID() As System.Guid
        Get
            Return Me.editDataFormTemplateIDField
        End Get
        Set
            Me.editDataFormTemplateIDField = value
            Me.RaisePropertyChanged("EditDataFormTemplateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property EditDataFormInstanceID() As System.Guid
        Get
            Return Me.editDataFormInstanceIDField
        End Get
        Set
            Me.editDataFormInstanceIDField = value
            Me.RaisePropertyChanged("EditDataFormInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ContextFieldID() As String
        Get
            Return Me.contextFieldIDField
        End Get
        Set
            ' When the ContextFieldID element is absent from incoming XML this setter is never
            ' called, so the property keeps Nothing.
            Me.contextFieldIDField = value
            Me.RaisePropertyChanged("ContextFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    ''' <summary>
    ''' RecordType is the last element at Order 6; a property added after it takes Order 7 so the
    ''' existing sequence stays the same.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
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
    ''' Each of the six classes declares its own PropertyChanged event and raiser rather than
    ''' sharing a base class, so a change to the pattern has to be repeated in each one.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Builds fresh PropertyChangedEventArgs on each call; Visual Basic's RaiseEvent does nothing
    ''' when no handler is attached, so setters work before any binding exists. The name passed must
    ''' match the property exactly, because listeners match on that string, and renaming a property
    ''' means changing its string too.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class BatchProperties
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Describes a batch as a whole: projected and current record counts and amounts, the
    ''' processor, batch number, workflow state, validation report and editing options, plus the
    ''' nested row-context window and display settings. Projected and current figures are separate
    ''' fields; nothing here compares them or derives one from the other.
    ''' </summary>
    Private projectedNumberOfRecordsField As Integer
    
    ''' <summary>
    ''' Decimal holds base-ten amounts exactly, so a value such as 0.1 is stored as given rather
    ''' than as a binary approximation.
    ''' </summary>
    Private projectedAmountField As Decimal
    
    Private projectedTotalColumnNameField As String
    
    ''' <summary>
    ''' ProcessorID and Processor are independent; assigning one does not look up or change the
    ''' other.
    ''' </summary>
    Private processorIDField As System.Guid
    
    Private processorField As String
    
    Private currentNumberOfRecordsField As Integer
    
    Private currentTotalAmountField As Decimal
    
    ''' <summary>
    ''' HasProjectedTotals is stored apart from the projected values, so assigning ProjectedAmount
    ''' does not set it; callers keep the flag and the amounts in step.
    ''' </summary>
    Private hasProjectedTotalsField As Boolean
    
    Private batchNumberField As String
    
    ''' <summary>
    ''' WorkflowStateID and WorkflowState are separate fields; the text is not derived from the ID.
    ''' </summary>
    Private workflowStateIDField As System.Guid
    
    Private workflowStateField As String
    
    Private hasNetCommunityProcessorField As Boolean
    
    Private validationReportIDField As System.Guid
    
    Private useReviewWorkflowField As Boolean
    
    Private disableAddNewRowField As Boolean
    
    ''' <summary>
    ''' Nested objects are held by reference: a change to a property of the nested object raises
    ''' PropertyChanged on that object only, and this class raises RowContextWindow or Settings only
    ''' when the whole reference is replaced.
    ''' </summary>
    Private rowContextWindowField As BatchRowContextWindowSettings
    
    Private settingsField As BatchSettings
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ProjectedNumberOfRecords() As Integer
        Get
            Return Me.projectedNumberOfRecordsField
        End Get
        Set
            ' Integer with no range check, so zero or negative counts are stored as given.
            Me.projectedNumberOfRecordsField = value
            Me.RaisePropertyChanged("ProjectedNumberOfRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ProjectedAmount() As Decimal
        Get
            Return Me.projectedAmountField
        End Get
        Set
            Me.projectedAmountField = value
            Me.RaisePropertyChanged("ProjectedAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ProjectedTotalColumnName() As String
        Get
            Return Me.projectedTotalColumnNameField
        End Get
        Set
            Me.projectedTotalColumnNameField = value
            Me.RaisePropertyChanged("ProjectedTotalColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ProcessorID() As System.Guid
        Get
            Return Me.processorIDField
        End Get
        Set
            Me.processorIDField = value
            Me.RaisePropertyChanged("ProcessorID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Processor() As String
        Get
            Return Me.processorField
        End Get
        Set
            Me.processorField = value
            Me.RaisePropertyChanged("Processor")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property CurrentNumberOfRecords() As Integer
        Get
            Return Me.currentNumberOfRecordsField
        End Get
        Set
            ' CurrentNumberOfRecords and CurrentTotalAmount are stored values; reading them does
            ' not recount any rows.
            Me.currentNumberOfRecordsField = value
            Me.RaisePropertyChanged("CurrentNumberOfRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property CurrentTotalAmount() As Decimal
        Get
            Return Me.currentTotalAmountField
        End Get
        Set
            Me.currentTotalAmountField = value
            Me.RaisePropertyChanged("CurrentTotalAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property HasProjectedTotals() As Boolean
        Get
            Return Me.hasProjectedTotalsField
        End Get
        Set
            Me.hasProjectedTotalsField = value
            Me.RaisePropertyChanged("HasProjectedTotals")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property BatchNumber() As String
        Get
            Return Me.batchNumberField
        End Get
        Set
            Me.batchNumberField = value
            Me.RaisePropertyChanged("BatchNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property WorkflowStateID() As System.Guid
        Get
            Return Me.workflowStateIDField
        End Get
        Set
            Me.workflowStateIDField = value
            Me.RaisePropertyChanged("WorkflowStateID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property WorkflowState() As String
        Get
            Return Me.workflowStateField
        End Get
        Set
            Me.workflowStateField = value
            Me.RaisePropertyChanged("WorkflowState")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property HasNetCommunityProcessor() As Boolean
        Get
            Return Me.hasNetCommunityProcessorField
        End Get
        Set
            Me.hasNetCommunityProcessorField = value
            Me.RaisePropertyChanged("HasNetCommunityProcessor")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property ValidationReportID() As System.Guid
        Get
            Return Me.validationReportIDField
        End Get
        Set
            Me.validationReportIDField = value
            Me.RaisePropertyChanged("ValidationReportID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property UseReviewWorkflow() As Boolean
        Get
            Return Me.useReviewWorkflowField
        End Get
        Set
            Me.useReviewWorkflowField = value
            Me.RaisePropertyChanged("UseReviewWorkflow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property DisableAddNewRow() As Boolean
        Get
            Return Me.disableAddNewRowField
        End Get
        Set
            Me.disableAddNewRowField = value
            Me.RaisePropertyChanged("DisableAddNewRow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property RowContextWindow() As BatchRowContextWindowSettings
        Get
            Return Me.rowContextWindowField
        End Get
        Set
            ' Assigning Nothing is accepted and still raises the event; XmlSerializer then leaves
            ' out the RowContextWindow element on output.
            Me.rowContextWindowField = value
            Me.RaisePropertyChanged("RowContextWindow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property Settings() As BatchSettings
        Get
            Return Me.settingsField
        End Get
        Set
            ' Settings is the last element at Order 16; the nested BatchSettings values appear as
            ' attributes on this element rather than as child elements.
            Me.settingsField = value
            Me.RaisePropertyChanged("Settings")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class BatchSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Field initializers match the DefaultValue attributes below. XmlSerializer omits an attribute
    ''' whose value equals its DefaultValue, so a reader finding no attribute must keep the field at
    ''' that same value; changing one without the other would make a round trip alter the value.
    ''' </summary>
    Private showContextWindowField As Boolean = true
    
    Private showSummaryPanelField As Boolean = true
    
    Private maximizedField As Boolean = false
    
    ''' <summary>
    ''' Width and Height carry no DefaultValue, so they are written every time, as 0 when never set;
    ''' nothing checks their range.
    ''' </summary>
    Private widthField As Integer
    
    Private heightField As Integer
    
    ''' <summary>
    ''' Example: with ShowContextWindow left True no attribute is written; after setting it to False
    ''' the element carries ShowContextWindow="false", and reading that back sets the field to
    ''' False.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(true),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ShowContextWindow() As Boolean
        Get
            Return Me.showContextWindowField
        End Get
        Set
            Me.showContextWindowField = value
            Me.RaisePropertyChanged("ShowContextWindow")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(true),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ShowSummaryPanel() As Boolean
        Get
            Return Me.showSummaryPanelField
        End Get
        Set
            Me.showSummaryPanelField = value
            Me.RaisePropertyChanged("ShowSummaryPanel")
        End Set
    End Property
    
    ''' <summary>
    ''' Maximized defaults to False in both the attribute and the field, so only a True value shows
    ''' up in the XML.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Maximized() As Boolean
        Get
            Return Me.maximizedField
        End Get
        Set
            Me.maximizedField = value
            Me.RaisePropertyChanged("Maximized")
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute members take no Order, since XML attributes are unordered; adding one here leaves
    ''' the element sequence of the other classes unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Width() As Integer
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
            Me.RaisePropertyChanged("Width")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Height() As Integer
        Get
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
            Me.RaisePropertyChanged("Height")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class BatchDataRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One row of a batch: its ID, whether it is a new row, its form data, an exception message
    ''' with a type code, a user message, and flags for clearing messages or ignoring a duplicate.
    ''' Rows reach the client through BatchLoadReply.Rows.
    ''' </summary>
    Private idField As String
    
    Private addRowField As Boolean
    
    Private dataFormItemField As DataFormItem
    
    Private exceptionMessageField As String
    
    Private exceptionMessageTypeCodeField As BatchMessageType
    
    Private userMessageField As String
    
    Private clearUserMessageField As Boolean
    
    Private clearSystemMessageField As Boolean
    
    Private ignoreDuplicateField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            ' ID is a String, so any text or Nothing is accepted, and uniqueness across a reply's
            ' Rows is not checked here.
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AddRow() As Boolean
        Get
            Return Me.addRowField
        End Get
        Set
            Me.addRowField = value
            Me.RaisePropertyChanged("AddRow")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            Return Me.dataFormItemField
        End Get
        Set
            ' The row holds its DataFormItem by reference; edits inside that item raise nothing on
            ' the row.
            Me.dataFormItemField = value
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ExceptionMessage() As String
        Get
            Return Me.exceptionMessageField
        End Get
        Set
            Me.exceptionMessageField = value
            Me.RaisePropertyChanged("ExceptionMessage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ExceptionMessageTypeCode() As BatchMessageType
        Get
            Return Me.exceptionMessageTypeCodeField
        End Get
        Set
            ' ExceptionMessageTypeCode is an enum value type, so it always has a value and is
            ' always written, even when ExceptionMessage is Nothing; the code alone does not show
            ' that a message exists.
            Me.exceptionMessageTypeCodeField = value
            Me.RaisePropertyChanged("ExceptionMessageTypeCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property UserMessage() As String
        Get
            Return Me.userMessageField
        End Get
        Set
            Me.userMessageField = value
            Me.RaisePropertyChanged("UserMessage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ClearUserMessage() As Boolean
        Get
            Return Me.clearUserMessageField
        End Get
        Set
            ' ClearUserMessage and ClearSystemMessage are stored flags only; these setters do not
            ' clear UserMessage or ExceptionMessage themselves.
            Me.clearUserMessageField = value
            Me.RaisePropertyChanged("ClearUserMessage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ClearSystemMessage() As Boolean
        Get
            Return Me.clearSystemMessageField
        End Get
        Set
            Me.clearSystemMessageField = value
            Me.RaisePropertyChanged("ClearSystemMessage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property IgnoreDuplicate() As Boolean
        Get
            Return Me.ignoreDuplicateField
        End Get
        Set
            ' IgnoreDuplicate is kept per row, while BatchLoadReply.DuplicateRecordCheck holds the
            ' batch-wide mode; nothing here combines the two.
            Me.ignoreDuplicateField = value
            Me.RaisePropertyChanged("IgnoreDuplicate")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class BatchLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Carries what a batch load returns: rows, a timestamp and status, edit permission, form
    ''' metadata, batch properties, row-context window values, handler identifiers, code table
    ''' permissions, duplicate-check mode and save options, written in Order 0 through 26 with Rows
    ''' first.
    ''' </summary>
    Private rowsField() As BatchDataRow
    
    ''' <summary>
    ''' TSLong and BatchStatus start at 0 to match their DefaultValue of 0, so XmlSerializer omits
    ''' each element when its value is 0 and a reader that finds none keeps 0. Example: BatchStatus
    ''' = 3 writes a BatchStatus element with 3, while BatchStatus = 0 writes none.
    ''' </summary>
    Private tSLongField As Long = 0
    
    Private batchIDField As System.Guid
    
    Private batchStatusField As Long = 0
    
    Private allowEditField As Boolean
    
    Private formMetaDataField As FormMetaData
    
    Private catalogItemInstanceIDField As System.Guid
    
    Private editLoadDataFormInstanceIDField As System.Guid
    
    Private editLoadFieldIDField As String
    
    ''' <summary>
    ''' NumberOfRecords is stored apart from Rows; nothing here keeps it equal to Rows.Length.
    ''' </summary>
    Private numberOfRecordsField As Integer
    
    Private propertiesField As BatchProperties
    
    ''' <summary>
    ''' These row-context values sit directly on the reply, apart from Properties.RowContextWindow;
    ''' setting one set does not update the other.
    ''' </summary>
    Private rowContextWindowViewInstanceIDField As System.Guid
    
    Private rowContextWindowEditInstanceIDField As System.Guid
    
    Private rowContextFieldField As String
    
    Private rowContextCaptionField As String
    
    Private rowContextImageKeyField As String
    
    ''' <summary>
    ''' Byte, so the dock location holds only values from 0 to 255.
    ''' </summary>
    Private rowContextDockLocationField As Byte
    
    Private rowContextEditFormRecordTypeField As String
    
    Private rowContextGoToPageIDField As System.Guid
    
    Private rowContextMenuCaptionField As String
    
    Private eventHandlersField() As ComponentIdentifier
    
    Private webEventHandlersField() As ComponentIdentifier
    
    Private summaryHandlerField As ComponentIdentifier
    
    Private codeTablePermsField() As CodeTablePerm
    
    Private duplicateRecordCheckField As BatchDuplicateRecordCheckType
    
    Private supportsAddressValidationField As Boolean
    
    Private autoSaveOnRowChangedField As Boolean
    
    ''' <summary>
    ''' Each entry is written as an element named r inside a Rows wrapper element. With IsNullable
    ''' set to False, an entry that is Nothing is skipped rather than written as a nil element, so
    ''' the array read back can be shorter than the one written.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Rows() As BatchDataRow()
        Get
            Return Me.rowsField
        End Get
        Set
            ' Replacing the array raises Rows, but assigning inside the existing array, such as
            ' Rows(0) = newRow, passes through no setter and raises nothing.
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0"),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property TSLong() As Long
        Get
            Return Me.tSLongField
        End Get
        Set
            Me.tSLongField = value
            Me.RaisePropertyChanged("TSLong")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0"),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property BatchStatus() As Long
        Get
            Return Me.batchStatusField
        End Get
        Set
            Me.batchStatusField = value
            Me.RaisePropertyChanged("BatchStatus")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property AllowEdit() As Boolean
        Get
            Return Me.allowEditField
        End Get
        Set
            ' AllowEdit is a stored flag only; no setter in this file refuses changes when it is
            ' False.
            Me.allowEditField = value
            Me.RaisePropertyChanged("AllowEdit")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            ' FormMetaData is held by reference, so changes inside it do not notify this reply's
            ' listeners.
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property CatalogItemInstanceID() As System.Guid
        Get
            Return Me.catalogItemInstanceIDField
        End Get
        Set
            Me.catalogItemInstanceIDField = value
            Me.RaisePropertyChanged("CatalogItemInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property EditLoadDataFormInstanceID() As System.Guid
        Get
            Return Me.editLoadDataFormInstanceIDField
        End Get
        Set
            Me.editLoadDataFormInstanceIDField = value
            Me.RaisePropertyChanged("EditLoadDataFormInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property EditLoadFieldID() As String
        Get
            Return Me.editLoadFieldIDField
        End Get
        Set
            Me.editLoadFieldIDField = value
            Me.RaisePropertyChanged("EditLoadFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property NumberOfRecords() As Integer
        Get
            Return Me.numberOfRecordsField
        End Get
        Set
            Me.numberOfRecordsField = value
            Me.RaisePropertyChanged("NumberOfRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property Properties() As BatchProperties
        Get
            Return Me.propertiesField
        End Get
        Set
            Me.propertiesField = value
            Me.RaisePropertyChanged("Properties")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property RowContextWindowViewInstanceID() As System.Guid
        Get
            Return Me.rowContextWindowViewInstanceIDField
        End Get
        Set
            Me.rowContextWindowViewInstanceIDField = value
            Me.RaisePropertyChanged("RowContextWindowViewInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property RowContextWindowEditInstanceID() As System.Guid
        Get
            Return Me.rowContextWindowEditInstanceIDField
        End Get
        Set
            Me.rowContextWindowEditInstanceIDField = value
            Me.RaisePropertyChanged("RowContextWindowEditInstanceID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property RowContextField() As String
        Get
            Return Me.rowContextFieldField
        End Get
        Set
            Me.rowContextFieldField = value
            Me.RaisePropertyChanged("RowContextField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property RowContextCaption() As String
        Get
            Return Me.rowContextCaptionField
        End Get
        Set
            Me.rowContextCaptionField = value
            Me.RaisePropertyChanged("RowContextCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property RowContextImageKey() As String
        Get
            Return Me.rowContextImageKeyField
        End Get
        Set
            Me.rowContextImageKeyField = value
            Me.RaisePropertyChanged("RowContextImageKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property RowContextDockLocation() As Byte
        Get
            Return Me.rowContextDockLocationField
        End Get
        Set
            Me.rowContextDockLocationField = value
            Me.RaisePropertyChanged("RowContextDockLocation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
    Public Property RowContextEditFormRecordType() As String
        Get
            Return Me.rowContextEditFormRecordTypeField
        End Get
        Set
            Me.rowContextEditFormRecordTypeField = value
            Me.RaisePropertyChanged("RowContextEditFormRecordType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property RowContextGoToPageID() As System.Guid
        Get
            Return Me.rowContextGoToPageIDField
        End Get
        Set
            Me.rowContextGoToPageIDField = value
            Me.RaisePropertyChanged("RowContextGoToPageID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
    Public Property RowContextMenuCaption() As String
        Get
            Return Me.rowContextMenuCaptionField
        End Get
        Set
            Me.rowContextMenuCaptionField = value
            Me.RaisePropertyChanged("RowContextMenuCaption")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=20)>  _
    Public Property EventHandlers() As ComponentIdentifier()
        Get
            ' With no XmlArrayItem name given, each entry takes the element name from
            ' ComponentIdentifier's own XML mapping. When the array element is absent from the
            ' XML, the setter is never called and the property stays Nothing, so callers check for
            ' Nothing before looping.
            Return Me.eventHandlersField
        End Get
        Set
            Me.eventHandlersField = value
            Me.RaisePropertyChanged("EventHandlers")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=21)>  _
    Public Property WebEventHandlers() As ComponentIdentifier()
        Get
            Return Me.webEventHandlersField
        End Get
        Set
            Me.webEventHandlersField = value
            Me.RaisePropertyChanged("WebEventHandlers")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
    Public Property SummaryHandler() As ComponentIdentifier
        Get
            ' SummaryHandler is a single ComponentIdentifier element rather than an array, and
            ' XmlSerializer leaves it out when it is Nothing.
            Return Me.summaryHandlerField
        End Get
        Set
            Me.summaryHandlerField = value
            Me.RaisePropertyChanged("SummaryHandler")
        End Set
    End Property
    
    ''' <summary>
    ''' Each permission entry is written as an element named perm inside the CodeTablePerms wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("perm"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=23)>  _
    Public Property CodeTablePerms() As CodeTablePerm()
        Get
            Return Me.codeTablePermsField
        End Get
        Set
            Me.codeTablePermsField = value
            Me.RaisePropertyChanged("CodeTablePerms")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
    Public Property DuplicateRecordCheck() As BatchDuplicateRecordCheckType
        Get
            ' DuplicateRecordCheck is an enum value type with no DefaultValue, so it is written on
            ' every serialization, even when never assigned.
            Return Me.duplicateRecordCheckField
        End Get
        Set
            Me.duplicateRecordCheckField = value
            Me.RaisePropertyChanged("DuplicateRecordCheck")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
    Public Property SupportsAddressValidation() As Boolean
        Get
            Return Me.supportsAddressValidationField
        End Get
        Set
            Me.supportsAddressValidationField = value
            Me.RaisePropertyChanged("SupportsAddressValidation")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
    Public Property AutoSaveOnRowChanged() As Boolean
        Get
            Return Me.autoSaveOnRowChangedField
        End Get
        Set
            ' AutoSaveOnRowChanged is the last element at Order 26; a new member goes after it
            ' with Order 27 so existing readers see the same sequence.
            Me.autoSaveOnRowChangedField = value
            Me.RaisePropertyChanged("AutoSaveOnRowChanged")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Serializable()>  _
Partial Public Class BatchDefaultsLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Wraps a single DataFormItem with none of BatchLoadReply's batch-level fields; it is the same
    ''' item type that each BatchDataRow holds.
    ''' </summary>
    Private dataFormItemField As DataFormItem
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            Return Me.dataFormItemField
        End Get
        Set
            Me.dataFormItemField = value
            ' Replacing the item raises DataFormItem, but edits made inside the item do not reach
            ' this object's listeners.
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
