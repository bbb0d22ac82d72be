' Defines the XML data shapes exchanged with a web service: report view trees, an exported report
' with its paper size and margins, a list of root folders, and an error header that nests form and
' SQL error details. Each class keeps its state in private backing fields and exposes it through
' properties whose setters store the value and then call RaisePropertyChanged, so any
' INotifyPropertyChanged listener hears of every assignment. XmlSerializer attributes on the
' properties fix the wire shape: Order sets element sequence, XmlAttribute puts scalars on the
' parent element, and XmlArray wraps arrays in a container element. Errors nest as
' ResponseErrorHeader holding DataFormErrorInfo holding SQLErrorInfo, and ReportsExportReply holds
' a PaperSize and a Margins. No class validates values or needs calls in any order; the serializer
' builds each one through its implicit parameterless constructor and then sets properties one by
' one.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ReportModelQueryViewNode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The Fields getter returns this same array, so changing an element in place raises no
    ''' PropertyChanged; only assigning a new array through the property does.
    ''' </summary>
    Private fieldsField() As ReportModelQueryViewField
    
    ''' <summary>
    ''' Child nodes of the same type make a view a tree, and the serializer walks it depth first;
    ''' the nodes must form a tree without cycles, because a node listing itself or an ancestor
    ''' makes serialization fail.
    ''' </summary>
    Private nodesField() As ReportModelQueryViewNode
    
    ''' <summary>
    ''' ViewPath and DisplayPath are written as XML attributes of the node element, so they take no
    ''' Order, and a Nothing string is simply not written.
    ''' </summary>
    Private viewPathField As String
    
    Private displayPathField As String
    
    ''' <summary>
    ''' Being a value type with no DefaultValue, this Guid attribute is written on every node, even
    ''' when it was never assigned.
    ''' </summary>
    Private iDSetFilterIDField As System.Guid
    
    ''' <summary>
    ''' Fields and Nodes carry Order 0 and 1, so Fields is always written before Nodes; each becomes
    ''' a wrapper element with one child per item, a Nothing array is left out, and an empty array
    ''' gives an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Fields() As ReportModelQueryViewField()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            ' The string passed must match the property name exactly, since listeners such as data
            ' bindings compare it; renaming a property without changing its string leaves those
            ' listeners unnotified.
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Nodes() As ReportModelQueryViewNode()
        Get
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ViewPath() As String
        Get
            Return Me.viewPathField
        End Get
        Set
            Me.viewPathField = value
            Me.RaisePropertyChanged("ViewPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayPath() As String
        Get
            Return Me.displayPathField
        End Get
        Set
            Me.displayPathField = value
            Me.RaisePropertyChanged("DisplayPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IDSetFilterID() As System.Guid
        Get
            Return Me.iDSetFilterIDField
        End Get
        Set
            Me.iDSetFilterIDField = value
            Me.RaisePropertyChanged("IDSetFilterID")
        End Set
    End Property
    
    ''' <summary>
    ''' The same event and raise helper recur in every class; with no subscribers RaiseEvent does
    ''' nothing, so setters also run harmlessly while the serializer fills a fresh object.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Nothing here checks that propertyName names a real property or that the value changed, so
    ''' each setter call, even one assigning an equal value, raises exactly one event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class Margins
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The four sides are plain Integers with no range check, so negative values are stored and
    ''' serialized as given.
    ''' </summary>
    Private leftField As Integer
    
    Private rightField As Integer
    
    Private topField As Integer
    
    Private bottomField As Integer
    
    ''' <summary>
    ''' Order fixes the element sequence Left, Right, Top, Bottom; XmlSerializer requires every
    ''' element member to carry Order once one does, so a new element property here would need Order
    ''' 4.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Left() As Integer
        Get
            Return Me.leftField
        End Get
        Set
            Me.leftField = value
            Me.RaisePropertyChanged("Left")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Right() As Integer
        Get
            Return Me.rightField
        End Get
        Set
            Me.rightField = value
            Me.RaisePropertyChanged("Right")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Top() As Integer
        Get
            Return Me.topField
        End Get
        Set
            Me.topField = value
            Me.RaisePropertyChanged("Top")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Bottom() As Integer
        Get
            Return Me.bottomField
        End Get
        Set
            Me.bottomField = value
            Me.RaisePropertyChanged("Bottom")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class PaperSize
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Height, RawKind and Width are Integers with no checks and no units stated; nothing keeps
    ''' them consistent with one another or with PaperName.
    ''' </summary>
    Private heightField As Integer
    
    Private paperNameField As String
    
    Private rawKindField As Integer
    
    Private widthField As Integer
    
    ''' <summary>
    ''' Elements are written Height, PaperName, RawKind, Width by Order 0 to 3, the same as the
    ''' field declarations; moving a property in the source does not change the wire order, but
    ''' changing its Order number does.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Height() As Integer
        Get
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
            Me.RaisePropertyChanged("Height")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PaperName() As String
        Get
            Return Me.paperNameField
        End Get
        Set
            ' A Nothing PaperName leaves its element out, while the Integer members are always
            ' written, 0 included, since they carry no DefaultValue.
            Me.paperNameField = value
            Me.RaisePropertyChanged("PaperName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property RawKind() As Integer
        Get
            Return Me.rawKindField
        End Get
        Set
            Me.rawKindField = value
            Me.RaisePropertyChanged("RawKind")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Width() As Integer
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
            Me.RaisePropertyChanged("Width")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ReportsExportReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The export as one byte array; with DataType base64Binary it travels as base64 text, so every
    ''' 3 bytes become 4 characters, for example bytes 1, 2, 3 are written as AQID and a 10-byte
    ''' payload grows to 16 characters.
    ''' </summary>
    Private exportBytesField() As Byte
    
    ''' <summary>
    ''' A jagged array with one inner byte array per page; it and ExportBytes are independent, and
    ''' nothing here checks that both are set or that their contents agree.
    ''' </summary>
    Private exportPageBytesArrayField()() As Byte
    
    ''' <summary>
    ''' PaperSize and Margins are nested objects; when either is Nothing its element is omitted and
    ''' a reader gets Nothing back, so callers must check before reading Width or Left.
    ''' </summary>
    Private exportReportPaperSizeField As PaperSize
    
    Private exportReportMarginsField As Margins
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
    Public Property ExportBytes() As Byte()
        Get
            Return Me.exportBytesField
        End Get
        Set
            Me.exportBytesField = value
            Me.RaisePropertyChanged("ExportBytes")
        End Set
    End Property
    
    ''' <summary>
    ''' The outer array becomes one wrapper element and each inner page array its own child element
    ''' holding base64 text, so page count and page order survive the round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property ExportPageBytesArray() As Byte()()
        Get
            Return Me.exportPageBytesArrayField
        End Get
        Set
            Me.exportPageBytesArrayField = value
            Me.RaisePropertyChanged("ExportPageBytesArray")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 and 3 place the paper size and margins after both byte payloads, so a reader meets
    ''' the bulky base64 data first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ExportReportPaperSize() As PaperSize
        Get
            Return Me.exportReportPaperSizeField
        End Get
        Set
            Me.exportReportPaperSizeField = value
            Me.RaisePropertyChanged("ExportReportPaperSize")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ExportReportMargins() As Margins
        Get
            Return Me.exportReportMarginsField
        End Get
        Set
            Me.exportReportMarginsField = value
            Me.RaisePropertyChanged("ExportReportMargins")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ReportRootFolderListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every member is an XML attribute, so a row is a single element with up to four attributes
    ''' and no children, which keeps long lists compact; the value types ID and Sequence are always
    ''' written.
    ''' </summary>
    Private idField As System.Guid
    
    Private folderPathField As String
    
    Private displayNameField As String
    
    ''' <summary>
    ''' Sequence is only carried; neither this class nor the reply sorts rows by it, so a caller
    ''' that wants that order must sort the array itself.
    ''' </summary>
    Private sequenceField As Integer
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FolderPath() As String
        Get
            Return Me.folderPathField
        End Get
        Set
            Me.folderPathField = value
            Me.RaisePropertyChanged("FolderPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sequence() As Integer
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            Me.RaisePropertyChanged("Sequence")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ReportRootFoldersGetListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private rowsField() As ReportRootFolderListOutputRow
    
    ''' <summary>
    ''' XmlArrayItem renames each row element to r inside the Rows wrapper, so three rows serialize
    ''' as one Rows element with three r children; the item name must match what the other side
    ''' expects, or rows are not read back.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
     System.Xml.Serialization.XmlArrayItemAttribute("r")> _
    Public Property Rows() As ReportRootFolderListOutputRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class SQLErrorInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private errorMessageField As String
    
    ''' <summary>
    ''' Numeric fields start at 0 and flags at false, matching the DefaultValue attributes below, so
    ''' a new instance serializes with those elements left out.
    ''' </summary>
    Private errorNumberField As Integer = 0
    
    Private severityField As Integer = 0
    
    Private stateField As Integer = 0
    
    Private procedureField As String
    
    Private lineNumberField As Integer = 0
    
    Private reThrowingProcedureField As String
    
    Private isConcurrencyErrorField As Boolean = false
    
    Private isRecordSecurityPermissionErrorField As Boolean = false
    
    Private instanceField As Integer = 0
    
    Private wasRethrownByStandardHandlerField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
    ''' XmlSerializer omits the element when the value equals DefaultValue: ErrorNumber 0 is not
    ''' written, ErrorNumber 5 is; on reading, a missing element leaves the field at its initializer
    ''' 0, so the value survives a round trip either way.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property ErrorNumber() As Integer
        Get
            Return Me.errorNumberField
        End Get
        Set
            Me.errorNumberField = value
            Me.RaisePropertyChanged("ErrorNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Severity() As Integer
        Get
            Return Me.severityField
        End Get
        Set
            Me.severityField = value
            Me.RaisePropertyChanged("Severity")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property State() As Integer
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            Me.RaisePropertyChanged("State")
        End Set
    End Property
    
    ''' <summary>
    ''' Procedure and ReThrowingProcedure are strings without defaults; when Nothing their elements
    ''' are omitted, and an empty string is written as an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Procedure() As String
        Get
            Return Me.procedureField
        End Get
        Set
            Me.procedureField = value
            Me.RaisePropertyChanged("Procedure")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property LineNumber() As Integer
        Get
            Return Me.lineNumberField
        End Get
        Set
            Me.lineNumberField = value
            Me.RaisePropertyChanged("LineNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ReThrowingProcedure() As String
        Get
            Return Me.reThrowingProcedureField
        End Get
        Set
            Me.reThrowingProcedureField = value
            Me.RaisePropertyChanged("ReThrowingProcedure")
        End Set
    End Property
    
    ''' <summary>
    ''' Both flags are omitted when false, so a reader sees an element only when a flag is true, and
    ''' absence reads back as false through the field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsConcurrencyError() As Boolean
        Get
            Return Me.isConcurrencyErrorField
        End Get
        Set
            Me.isConcurrencyErrorField = value
            Me.RaisePropertyChanged("IsConcurrencyError")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IsRecordSecurityPermissionError() As Boolean
        Get
            Return Me.isRecordSecurityPermissionErrorField
        End Get
        Set
            Me.isRecordSecurityPermissionErrorField = value
            Me.RaisePropertyChanged("IsRecordSecurityPermissionError")
        End Set
    End Property
    
    ''' <summary>
    ''' Order runs 0 to 9 across the element members; WasRethrownByStandardHandler is an attribute
    ''' and so is left out of that numbering.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property Instance() As Integer
        Get
            Return Me.instanceField
        End Get
        Set
            Me.instanceField = value
            Me.RaisePropertyChanged("Instance")
        End Set
    End Property
    
    ''' <summary>
    ''' The only XML attribute in this class, placed on the SQLErrorInfo element itself; with
    ''' DefaultValue false it appears only when the value is true.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property WasRethrownByStandardHandler() As Boolean
        Get
            Return Me.wasRethrownByStandardHandlerField
        End Get
        Set
            Me.wasRethrownByStandardHandlerField = value
            Me.RaisePropertyChanged("WasRethrownByStandardHandler")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class DataFormErrorInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ErrorCode and InvalidFieldReason carry no DefaultValue, so nothing here suppresses them;
    ''' whatever value they hold is written on each serialization.
    ''' </summary>
    Private errorCodeField As DataFormErrorCode
    
    Private errorMsgField As String
    
    Private invalidFieldIDField As String
    
    Private invalidFieldReasonField As DataFormInvalidFieldReason
    
    ''' <summary>
    ''' InvalidFormID is a Guid element and, being a value type, is written on every serialization
    ''' even when no form was named.
    ''' </summary>
    Private invalidFormIDField As System.Guid
    
    Private invalidFieldCollectionFieldIDField As String
    
    Private invalidFieldPathField As String
    
    ''' <summary>
    ''' The property shares its type's name, SQLErrorInfo, which Visual Basic resolves by context;
    ''' when Nothing, the nested element is omitted.
    ''' </summary>
    Private sQLErrorInfoField As SQLErrorInfo
    
    ''' <summary>
    ''' Elements are written in Order 0 to 7, ending with the nested SQL details, so adding a member
    ''' needs Order 8.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ErrorCode() As DataFormErrorCode
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
            Me.RaisePropertyChanged("ErrorCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ErrorMsg() As String
        Get
            Return Me.errorMsgField
        End Get
        Set
            Me.errorMsgField = value
            Me.RaisePropertyChanged("ErrorMsg")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property InvalidFieldID() As String
        Get
            Return Me.invalidFieldIDField
        End Get
        Set
            Me.invalidFieldIDField = value
            Me.RaisePropertyChanged("InvalidFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property InvalidFieldReason() As DataFormInvalidFieldReason
        Get
            Return Me.invalidFieldReasonField
        End Get
        Set
            Me.invalidFieldReasonField = value
            Me.RaisePropertyChanged("InvalidFieldReason")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property InvalidFormID() As System.Guid
        Get
            Return Me.invalidFormIDField
        End Get
        Set
            Me.invalidFormIDField = value
            Me.RaisePropertyChanged("InvalidFormID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property InvalidFieldCollectionFieldID() As String
        Get
            Return Me.invalidFieldCollectionFieldIDField
        End Get
        Set
            Me.invalidFieldCollectionFieldIDField = value
            Me.RaisePropertyChanged("InvalidFieldCollectionFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property InvalidFieldPath() As String
        Get
            Return Me.invalidFieldPathField
        End Get
        Set
            Me.invalidFieldPathField = value
            Me.RaisePropertyChanged("InvalidFieldPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property SQLErrorInfo() As SQLErrorInfo
        Get
            Return Me.sQLErrorInfoField
        End Get
        Set
            Me.sQLErrorInfoField = value
            Me.RaisePropertyChanged("SQLErrorInfo")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ResponseErrorHeader
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As String
    
    Private errorCodeField As ServiceErrorCode
    
    Private errorTextField As String
    
    Private exceptionDetailsField As String
    
    Private rootRequestNameField As String
    
    Private requestProcessorNameField As String
    
    ''' <summary>
    ''' Holds the next level of the error chain, ResponseErrorHeader to DataFormErrorInfo to
    ''' SQLErrorInfo; any level may be Nothing and is then absent from the XML, so readers must test
    ''' each step before going deeper.
    ''' </summary>
    Private dataFormErrorInfoField As DataFormErrorInfo
    
    ''' <summary>
    ''' On reading, every attribute of the header element that no other member maps is collected
    ''' into this array, and on writing they are emitted again, so unrecognized attributes survive a
    ''' round trip instead of being dropped.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    ''' <summary>
    ''' This ErrorCode is a ServiceErrorCode, a different type from DataFormErrorInfo.ErrorCode;
    ''' nothing here links or compares the two values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ErrorCode() As ServiceErrorCode
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
            Me.RaisePropertyChanged("ErrorCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ErrorText() As String
        Get
            Return Me.errorTextField
        End Get
        Set
            Me.errorTextField = value
            Me.RaisePropertyChanged("ErrorText")
        End Set
    End Property
    
    ''' <summary>
    ''' ExceptionDetails, like the other strings here, is stored as given without trimming or length
    ''' limits and is omitted only when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ExceptionDetails() As String
        Get
            Return Me.exceptionDetailsField
        End Get
        Set
            Me.exceptionDetailsField = value
            Me.RaisePropertyChanged("ExceptionDetails")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property RootRequestName() As String
        Get
            Return Me.rootRequestNameField
        End Get
        Set
            Me.rootRequestNameField = value
            Me.RaisePropertyChanged("RootRequestName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property RequestProcessorName() As String
        Get
            Return Me.requestProcessorNameField
        End Get
        Set
            Me.requestProcessorNameField = value
            Me.RaisePropertyChanged("RequestProcessorName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property DataFormErrorInfo() As DataFormErrorInfo
        Get
            Return Me.dataFormErrorInfoField
        End Get
        Set
            Me.dataFormErrorInfoField = value
            Me.RaisePropertyChanged("DataFormErrorInfo")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAnyAttribute applies only to attributes; unknown child elements are not captured by this
    ''' member.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set
            Me.anyAttrField = value
            Me.RaisePropertyChanged("AnyAttr")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class AttributeContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The class's single member; Order 0 is given even though it is the only element, and a new
    ''' element would need Order 1.
    ''' </summary>
    Private attributeCategoryIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property AttributeCategoryID() As String
        Get
            ' A Nothing category leaves the AttributeCategoryID element out, so the serialized
            ' AttributeContext is then an empty element.
            Return Me.attributeCategoryIDField
        End Get
        Set
            Me.attributeCategoryIDField = value
            Me.RaisePropertyChanged("AttributeCategoryID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
