' Defines the reply payloads returned by the web service's catalog browser, business process and
' batch operations, shaped so XmlSerializer can read and write them under one shared XML
' namespace. Every class follows one pattern: a private backing field per value, a public property
' whose setter stores the value and then raises PropertyChanged with the property's name, and a
' protected RaisePropertyChanged helper that builds the event arguments. The batch replies share
' row-level types: BatchValidateReply and BatchSaveReply both carry BatchRowException arrays, and
' BatchSaveReply also returns BatchRowCreditCardToken items. No class holds logic beyond storage
' and change notification, so values stay exactly as deserialized or as callers assign them.
Option Strict On
Option Explicit On



''' <summary>
''' Wraps a single DependencyTree result. XmlType puts the type in the service's namespace, so its
''' element names must match what the service sends. Serializable allows runtime serialization
''' besides XML, DebuggerStepThrough makes the debugger step over these accessors, and
''' DesignerCategory("code") opens the file in code view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogBrowserGetDependencyTreeReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until a setter or the deserializer assigns it; a reply whose XML lacks the
    ''' element leaves it that way.
    ''' </summary>
    Private dependencyTreeField As DependencyTree
    
    ''' <summary>
    ''' Order:=0 fixes this element's position in the XML sequence. XmlSerializer rejects a type
    ''' where some serialized members carry Order and others do not, so any property added to these
    ''' classes needs an Order too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DependencyTree() As DependencyTree
        Get
            Return Me.dependencyTreeField
        End Get
        Set
            ' The field is written before the event fires, so a handler that reads DependencyTree
            ' inside PropertyChanged already sees the new value. No equality check is made:
            ' assigning the same tree again still raises the event.
            Me.dependencyTreeField = value
            ' The name is a plain string literal; renaming the property without changing this
            ' string leaves binding listeners waiting for a name that never arrives.
            Me.RaisePropertyChanged("DependencyTree")
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers run synchronously on whichever thread runs the setter, before the setter returns.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setters are harmless before
        ' anyone subscribes. A new PropertyChangedEventArgs is built on each call.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries a catalog resource string plus three further strings, written in element order 0 to 3. A
''' string left as Nothing is omitted from the XML rather than written empty, so after reading a
''' reply back, any value the sender omitted is Nothing, not "".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogBrowserGetCatalogResourceReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private catalogResourceField As String
    
    Private resourceNotFoundMessageField As String
    
    Private resourceNotFoundPossibleMatchField As String
    
    Private resourceNameField As String
    
    ''' <summary>
    ''' Changing these Order values changes the element sequence the serializer writes and expects,
    ''' so both ends of the exchange must agree on it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CatalogResource() As String
        Get
            Return Me.catalogResourceField
        End Get
        Set
            Me.catalogResourceField = value
            ' Setting one property leaves the other three untouched. A reply object reused for a
            ' second lookup keeps its earlier ResourceNotFoundMessage and ResourceName unless they
            ' are reset too.
            Me.RaisePropertyChanged("CatalogResource")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ResourceNotFoundMessage() As String
        Get
            Return Me.resourceNotFoundMessageField
        End Get
        Set
            Me.resourceNotFoundMessageField = value
            Me.RaisePropertyChanged("ResourceNotFoundMessage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ResourceNotFoundPossibleMatch() As String
        Get
            Return Me.resourceNotFoundPossibleMatchField
        End Get
        Set
            Me.resourceNotFoundPossibleMatchField = value
            Me.RaisePropertyChanged("ResourceNotFoundPossibleMatch")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ResourceName() As String
        Get
            Return Me.resourceNameField
        End Get
        Set
            Me.resourceNameField = value
            Me.RaisePropertyChanged("ResourceName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps a single CatalogBase value. CatalogBase's own serialization attributes decide the inner
''' XML; this class only sets the element name and order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class CatalogBrowserGetCatalogItemReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private catalogBaseField As CatalogBase
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CatalogBase() As CatalogBase
        Get
            Return Me.catalogBaseField
        End Get
        Set
            ' The reference is stored as given, so later changes made inside the CatalogBase
            ' object raise no PropertyChanged here; only replacing the whole object does.
            Me.catalogBaseField = value
            Me.RaisePropertyChanged("CatalogBase")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Returns tabular output as a System.Data.DataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BusinessProcessOutputLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' DataSet implements IXmlSerializable, so the serializer hands this element to the DataSet
    ''' itself, which writes its schema and then its rows instead of having its public properties
    ''' mapped. Table and column names therefore travel inside the payload rather than being fixed
    ''' by this class.
    ''' </summary>
    Private dataSetField As System.Data.DataSet
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataSet() As System.Data.DataSet
        Get
            Return Me.dataSetField
        End Get
        Set
            ' Only the reference is stored. Edits to the DataSet's tables made through another
            ' reference show up in this reply without raising PropertyChanged, since only
            ' replacing the whole DataSet goes through this setter.
            Me.dataSetField = value
            Me.RaisePropertyChanged("DataSet")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes one business process through five values in element order 0 to 4: two strings, a Guid
''' identifier, a FormMetaData and a CLRCatalogImplementation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BusinessProcessInformationReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private businessProcessNameField As String
    
    Private parameterTableNameField As String
    
    ''' <summary>
    ''' Guid is a value type, so this element is always written, even when the setter was never
    ''' called. Unlike the string and object members, it cannot be absent from the XML.
    ''' </summary>
    Private businessProcessIDField As System.Guid
    
    Private formMetadataField As FormMetaData
    
    Private processorComponentField As CLRCatalogImplementation
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BusinessProcessName() As String
        Get
            Return Me.businessProcessNameField
        End Get
        Set
            Me.businessProcessNameField = value
            Me.RaisePropertyChanged("BusinessProcessName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParameterTableName() As String
        Get
            Return Me.parameterTableNameField
        End Get
        Set
            Me.parameterTableNameField = value
            Me.RaisePropertyChanged("ParameterTableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property BusinessProcessID() As System.Guid
        Get
            Return Me.businessProcessIDField
        End Get
        Set
            Me.businessProcessIDField = value
            Me.RaisePropertyChanged("BusinessProcessID")
        End Set
    End Property
    
    ''' <summary>
    ''' The property is spelled FormMetadata with a lowercase d, while the batch metadata replies
    ''' use FormMetaData. XML element names follow the property name exactly, so matching the
    ''' service depends on keeping each spelling as it is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FormMetadata() As FormMetaData
        Get
            Return Me.formMetadataField
        End Get
        Set
            Me.formMetadataField = value
            Me.RaisePropertyChanged("FormMetadata")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized last, at order 4, so it follows the form metadata in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ProcessorComponent() As CLRCatalogImplementation
        Get
            Return Me.processorComponentField
        End Get
        Set
            Me.processorComponentField = value
            Me.RaisePropertyChanged("ProcessorComponent")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries one script as a single string element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BusinessProcessGenerateActiveXScriptReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The script goes into XML text content, so characters such as &lt; and &amp; are escaped on
    ''' write and restored on read, and callers get the text back unchanged.
    ''' </summary>
    Private scriptField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Script() As String
        Get
            Return Me.scriptField
        End Get
        Set
            Me.scriptField = value
            Me.RaisePropertyChanged("Script")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reports a batch validation: an array of row exceptions followed by counts and totals. This class
''' computes nothing itself, so every number is whatever the sender assigned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchValidateReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shares the BatchRowException type with BatchSaveReply, so a field added to that type appears
    ''' in both replies.
    ''' </summary>
    Private exceptionsField() As BatchRowException
    
    ''' <summary>
    ''' Integer, Boolean and Decimal members are value types and are always written, so a zero or
    ''' False in the XML cannot be told apart from a value that was never set.
    ''' </summary>
    Private numberValidatedSuccessfullyField As Integer
    
    Private totalsBalanceField As Boolean
    
    ''' <summary>
    ''' Decimal holds base-ten digits exactly, so totals such as 0.1 plus 0.2 come to exactly 0.3
    ''' with no binary rounding, as they would with Double.
    ''' </summary>
    Private totalAmountField As Decimal
    
    Private totalProjectedAmountField As Decimal
    
    Private totalNumberField As Integer
    
    Private projectedNumberField As Integer
    
    ''' <summary>
    ''' The array is written as an Exceptions wrapper holding one &lt;e&gt; element per item. With
    ''' IsNullable:=false, Nothing entries are skipped: an array of three with one Nothing writes
    ''' two &lt;e&gt; elements and reads back as a two-element array. A Nothing array omits the
    ''' wrapper entirely and reads back as Nothing, while an empty array writes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("e", IsNullable:=false)>  _
    Public Property Exceptions() As BatchRowException()
        Get
            Return Me.exceptionsField
        End Get
        Set
            ' Only the array reference is stored. Replacing an item inside the array raises no
            ' PropertyChanged; assigning a new array does.
            Me.exceptionsField = value
            Me.RaisePropertyChanged("Exceptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property NumberValidatedSuccessfully() As Integer
        Get
            Return Me.numberValidatedSuccessfullyField
        End Get
        Set
            Me.numberValidatedSuccessfullyField = value
            Me.RaisePropertyChanged("NumberValidatedSuccessfully")
        End Set
    End Property
    
    ''' <summary>
    ''' A stored flag only. Nothing here compares TotalAmount with TotalProjectedAmount or
    ''' TotalNumber with ProjectedNumber, so it can disagree with them if they are set separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property TotalsBalance() As Boolean
        Get
            Return Me.totalsBalanceField
        End Get
        Set
            Me.totalsBalanceField = value
            Me.RaisePropertyChanged("TotalsBalance")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property TotalAmount() As Decimal
        Get
            Return Me.totalAmountField
        End Get
        Set
            Me.totalAmountField = value
            Me.RaisePropertyChanged("TotalAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property TotalProjectedAmount() As Decimal
        Get
            Return Me.totalProjectedAmountField
        End Get
        Set
            Me.totalProjectedAmountField = value
            Me.RaisePropertyChanged("TotalProjectedAmount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property TotalNumber() As Integer
        Get
            Return Me.totalNumberField
        End Get
        Set
            Me.totalNumberField = value
            Me.RaisePropertyChanged("TotalNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ProjectedNumber() As Integer
        Get
            Return Me.projectedNumberField
        End Get
        Set
            Me.projectedNumberField = value
            Me.RaisePropertyChanged("ProjectedNumber")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes one problem in one batch row. Inside a reply's Exceptions array each instance becomes
''' an &lt;e&gt; element, while its own members keep their property names as child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchRowException
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Declared separately from rowNumberField, so the string ID and the integer RowNumber can both
    ''' be present and each is serialized on its own.
    ''' </summary>
    Private idField As String
    
    Private errorMessageField As String
    
    Private rowNumberField As Integer
    
    Private errorMessageTypeCodeField As BatchMessageType
    
    Private invalidFieldIDField As String
    
    ''' <summary>
    ''' The element order interleaves types: ID, ErrorMessage, RowNumber, ErrorMessageTypeCode,
    ''' InvalidFieldID. Any new member must be given an Order that fits this sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            Me.errorMessageField = value
            Me.RaisePropertyChanged("ErrorMessage")
        End Set
    End Property
    
    ''' <summary>
    ''' An Integer, so it is always written, and a row that was never numbered comes back as 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property RowNumber() As Integer
        Get
            Return Me.rowNumberField
        End Get
        Set
            Me.rowNumberField = value
            Me.RaisePropertyChanged("RowNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ErrorMessageTypeCode() As BatchMessageType
        Get
            Return Me.errorMessageTypeCodeField
        End Get
        Set
            Me.errorMessageTypeCodeField = value
            Me.RaisePropertyChanged("ErrorMessageTypeCode")
        End Set
    End Property
    
    ''' <summary>
    ''' A string, so it is omitted from the XML when Nothing and comes back as Nothing rather than
    ''' "".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property InvalidFieldID() As String
        Get
            Return Me.invalidFieldIDField
        End Get
        Set
            Me.invalidFieldIDField = value
            Me.RaisePropertyChanged("InvalidFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps one FormMetaData for a batch type. It has the same shape as BatchTemplateGetMetaDataReply
''' but is a separate XML type, so changes to one do not carry over to the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchTypeGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formMetaDataField As FormMetaData
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            ' Stores the reference as given; edits inside the FormMetaData object do not raise
            ' PropertyChanged here.
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps one FormMetaData for a batch template, with the element name and order used by
''' BatchTypeGetMetaDataReply but as its own XML type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchTemplateGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formMetaDataField As FormMetaData
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Pairs a row ID and field ID with a Guid token. BatchSaveReply returns these in NewTokens, each
''' written as a &lt;t&gt; element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchRowCreditCardToken
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As String
    
    Private fieldIDField As String
    
    ''' <summary>
    ''' A value type, so the token is always written in the Guid's standard text form and is never
    ''' absent from the XML.
    ''' </summary>
    Private tokenField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    ''' <summary>
    ''' Together with ID, identifies which row and which field the token belongs to; both strings
    ''' are omitted from the XML when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FieldID() As String
        Get
            Return Me.fieldIDField
        End Get
        Set
            Me.fieldIDField = value
            Me.RaisePropertyChanged("FieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Token() As System.Guid
        Get
            Return Me.tokenField
        End Get
        Set
            Me.tokenField = value
            Me.RaisePropertyChanged("Token")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reports the outcome of saving a batch: the batch's Guid, a saved flag, row exceptions and any
''' new tokens, in element order 0 to 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BatchSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Always written because Guid is a value type, whether or not the save assigned it.
    ''' </summary>
    Private batchIDField As System.Guid
    
    ''' <summary>
    ''' A stored flag. This class does not derive it from Exceptions being empty, so the two can
    ''' disagree if set separately.
    ''' </summary>
    Private dataSavedField As Boolean
    
    Private exceptionsField() As BatchRowException
    
    Private newTokensField() As BatchRowCreditCardToken
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BatchID() As System.Guid
        Get
            Return Me.batchIDField
        End Get
        Set
            Me.batchIDField = value
            Me.RaisePropertyChanged("BatchID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataSaved() As Boolean
        Get
            Return Me.dataSavedField
        End Get
        Set
            Me.dataSavedField = value
            Me.RaisePropertyChanged("DataSaved")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized the same way as BatchValidateReply.Exceptions: an Exceptions wrapper of &lt;e&gt;
    ''' items, with Nothing entries skipped and a Nothing array omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("e", IsNullable:=false)>  _
    Public Property Exceptions() As BatchRowException()
        Get
            Return Me.exceptionsField
        End Get
        Set
            Me.exceptionsField = value
            Me.RaisePropertyChanged("Exceptions")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a NewTokens wrapper with one &lt;t&gt; element per token. Nothing entries are
    ''' dropped the same way: two tokens and one Nothing read back as a two-element array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("t", IsNullable:=false)>  _
    Public Property NewTokens() As BatchRowCreditCardToken()
        Get
            Return Me.newTokensField
        End Get
        Set
            ' Replacing the array raises NewTokens; changing a token inside the existing array
            ' does not.
            Me.newTokensField = value
            Me.RaisePropertyChanged("NewTokens")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
