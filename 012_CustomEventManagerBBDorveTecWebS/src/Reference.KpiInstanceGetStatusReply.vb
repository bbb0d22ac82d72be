' Defines data classes for notifications, merge-task metadata and KPI replies, which XmlSerializer
' reads and writes through their public properties. Members marked as attributes become XML
' attributes on the class's element, while members given an Order become child elements in that
' sequence. Each setter stores the value in its private backing field first and then raises
' PropertyChanged with the property's name, so a handler reading the property sees the new value.
' The KPI tree classes nest: a get-tree reply holds one root folder, and each folder holds nodes
' and further folders.
Imports System.ComponentModel
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class Notification
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A Notification has four values, all marked as XML attributes, so it is written as a single
    ''' element with no child content.
    ''' </summary>
    Private idField As System.Guid

    Private messageField As String

    Private nameField As String

    Private displayInWindowField As Boolean

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to create an instance before it
    ''' assigns the attributes it finds.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' The value False matches the DefaultValue on DisplayInWindow. A Notification read from
        ' XML without that attribute therefore still ends up False.
        Me.displayInWindowField = False
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' The event is raised even when the new value equals the old one, because no
            ' comparison is made. The literal "ID" must stay equal to the property name, or
            ' listeners that match changes by name will miss them.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
            Me.RaisePropertyChanged("Message")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property DisplayInWindow() As Boolean
        Get
            ' Because of DefaultValue(False), the serializer omits this attribute when it is False
            ' and writes it only when True. A reader then relies on the constructor's False.
            Return Me.displayInWindowField
        End Get
        Set
            Me.displayInWindowField = value
            Me.RaisePropertyChanged("DisplayInWindow")
        End Set
    End Property

    ''' <summary>
    ''' In Visual Basic, RaiseEvent does nothing when no handler is attached, so every setter also
    ''' works on instances that nobody listens to.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This method is Protected so that a derived class can raise the same event for its own
    ''' properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The event is raised synchronously, so handlers run before the setter returns. The
        ' argument carries only the property name, not the old or new value, so handlers read the
        ' current value through the property.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class NotificationGetByRecordTypeReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The array is stored by reference as given. Changing its elements later raises no
    ''' PropertyChanged on this reply; only assigning a new array does.
    ''' </summary>
    Private notificationsField() As Notification

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Notifications")>  _
    Public Property Notifications() As Notification()
        Get
            ' With XmlArrayItem("Notifications"), the array is written as a Notifications wrapper
            ' element whose item elements are also named Notifications. A Nothing array leaves the
            ' wrapper out and reads back as Nothing, while an empty array gives an empty wrapper
            ' and reads back as a zero-length array.
            Return Me.notificationsField
        End Get
        Set
            Me.notificationsField = value
            Me.RaisePropertyChanged("Notifications")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class MergeTaskGetMetaDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' FormDefinition is the only member written as a child element. ID, Name, Description,
    ''' ContextRecordType and SpName are attributes on the reply element.
    ''' </summary>
    Private formDefinitionField As MergeTaskFormDefinition

    Private idField As System.Guid

    Private nameField As String

    ''' <summary>
    ''' The field starts as the empty string, so a reply read without a Description attribute holds
    ''' "" rather than Nothing, in line with the property's DefaultValue("").
    ''' </summary>
    Private descriptionField As String = ""

    Private contextRecordTypeField As String

    Private spNameField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FormDefinition() As MergeTaskFormDefinition
        Get
            ' Order:=0 fixes this element's place in the sequence. Once any element member of a
            ' class has an Order, XmlSerializer requires every element member to have one, so a
            ' new element property here needs an Order too.
            Return Me.formDefinitionField
        End Get
        Set
            Me.formDefinitionField = value
            ' Only the reference is stored, so edits made inside the form definition object
            ' afterwards raise no event on this reply.
            Me.RaisePropertyChanged("FormDefinition")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            ' A Guid attribute with no DefaultValue is always written, including Guid.Empty when
            ' no ID was assigned.
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            ' DefaultValue("") makes the serializer omit the attribute when the value is the empty
            ' string. A Nothing string is not written either, so both cases read back as the
            ' field's initial "".
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordType() As String
        Get
            Return Me.contextRecordTypeField
        End Get
        Set
            Me.contextRecordTypeField = value
            Me.RaisePropertyChanged("ContextRecordType")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SpName() As String
        Get
            Return Me.spNameField
        End Get
        Set
            Me.spNameField = value
            Me.RaisePropertyChanged("SpName")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KpiSupportsWebUIReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' This class has a single Boolean attribute with no DefaultValue, so it is written in both
    ''' states. A reply that lacks the attribute reads as False, the field's default.
    ''' </summary>
    Private webUIEnabledField As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WebUIEnabled() As Boolean
        Get
            Return Me.webUIEnabledField
        End Get
        Set
            Me.webUIEnabledField = value
            Me.RaisePropertyChanged("WebUIEnabled")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KpiInstanceSaveReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The reply returns the saved record's ID along with who added it, who last changed it and
    ''' when; all seven values are XML attributes.
    ''' </summary>
    Private idField As System.Guid

    Private addedByIDField As System.Guid

    Private addedByUserNameField As String

    Private changedByIDField As System.Guid

    Private changedByUserNameField As String

    Private dateAddedField As System.DateTime

    Private dateChangedField As System.DateTime

    '''<remarks/>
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

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AddedByID() As System.Guid
        Get
            Return Me.addedByIDField
        End Get
        Set
            Me.addedByIDField = value
            Me.RaisePropertyChanged("AddedByID")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AddedByUserName() As String
        Get
            ' The field has no initializer. When the attribute is absent because the name was ""
            ' or Nothing at write time, the property reads back as Nothing, not "".
            Return Me.addedByUserNameField
        End Get
        Set
            Me.addedByUserNameField = value
            Me.RaisePropertyChanged("AddedByUserName")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ChangedByID() As System.Guid
        Get
            Return Me.changedByIDField
        End Get
        Set
            Me.changedByIDField = value
            Me.RaisePropertyChanged("ChangedByID")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ChangedByUserName() As String
        Get
            ' This follows the same rule as AddedByUserName: an empty name is not written and
            ' reads back as Nothing.
            Return Me.changedByUserNameField
        End Get
        Set
            Me.changedByUserNameField = value
            Me.RaisePropertyChanged("ChangedByUserName")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(System.DateTime), "0001-01-01T00:00:00")>  _
    Public Property DateAdded() As System.DateTime
        Get
            ' The DefaultValue is DateTime.MinValue, which an unassigned field already holds. An
            ' unset date is therefore left out of the XML and reads back as MinValue, while any
            ' other date is written in the serializer's culture-independent date-time text.
            Return Me.dateAddedField
        End Get
        Set
            Me.dateAddedField = value
            Me.RaisePropertyChanged("DateAdded")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(System.DateTime), "0001-01-01T00:00:00")>  _
    Public Property DateChanged() As System.DateTime
        Get
            ' This uses the same MinValue rule as DateAdded. The two dates are set independently,
            ' and nothing here keeps DateChanged at or after DateAdded.
            Return Me.dateChangedField
        End Get
        Set
            Me.dateChangedField = value
            Me.RaisePropertyChanged("DateChanged")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KpiInstanceTreeNode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Description is the node's only child element; every other value is an attribute. The field
    ''' starts as "" to agree with its DefaultValue, so a node read without a Description element
    ''' holds "" rather than Nothing.
    ''' </summary>
    Private descriptionField As String = ""

    Private idField As System.Guid

    Private kpiCatalogIDField As System.Guid

    Private nameField As String

    Private goalTypeField As KpiGoalType

    Private goalValueField As Decimal

    Private decimalDigitsField As Integer

    Private currencyIDField As System.Guid

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            ' Description is written as a child element at Order 0 rather than as an attribute. It
            ' is left out when the value is "" or Nothing.
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property

    '''<remarks/>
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

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiCatalogID() As System.Guid
        Get
            Return Me.kpiCatalogIDField
        End Get
        Set
            Me.kpiCatalogIDField = value
            Me.RaisePropertyChanged("KpiCatalogID")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalType() As KpiGoalType
        Get
            Return Me.goalTypeField
        End Get
        Set
            Me.goalTypeField = value
            Me.RaisePropertyChanged("GoalType")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalValue() As Decimal
        Get
            ' The serializer writes a Decimal attribute in an invariant text form, so the decimal
            ' separator does not depend on the current culture of the writer or the reader.
            Return Me.goalValueField
        End Get
        Set
            Me.goalValueField = value
            Me.RaisePropertyChanged("GoalValue")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DecimalDigits() As Integer
        Get
            ' The value is stored as given. Nothing here limits its range or rounds GoalValue to
            ' it, so GoalValue keeps its full precision.
            Return Me.decimalDigitsField
        End Get
        Set
            Me.decimalDigitsField = value
            Me.RaisePropertyChanged("DecimalDigits")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CurrencyID() As System.Guid
        Get
            ' Like the IDs, this Guid is always written; it is Guid.Empty when no currency was
            ' assigned.
            Return Me.currencyIDField
        End Get
        Set
            Me.currencyIDField = value
            Me.RaisePropertyChanged("CurrencyID")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KpiInstanceTreeFolder
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The classes form a recursive tree: each folder lists its own nodes and child folders, so
    ''' depth is limited only by the data. The serializer follows every reference, so a folder that
    ''' contains itself, directly or through a descendant, makes writing throw because of the
    ''' circular reference.
    ''' </summary>
    Private nodesField() As KpiInstanceTreeNode

    Private foldersField() As KpiInstanceTreeFolder

    Private nameField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Property Nodes() As KpiInstanceTreeNode()
        Get
            ' Items are written as elements named n inside a Nodes wrapper. A reader expecting any
            ' other item name will not match them, and a Nothing array leaves the wrapper out.
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Folders() As KpiInstanceTreeFolder()
        Get
            ' Order 1 places Folders after Nodes in each folder element. With no XmlArrayItem,
            ' each child folder is written as an element named after its type,
            ' KpiInstanceTreeFolder.
            Return Me.foldersField
        End Get
        Set
            Me.foldersField = value
            Me.RaisePropertyChanged("Folders")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KpiInstanceGetTreeReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The whole tree hangs from this one reference. When it is Nothing the element is omitted and
    ''' reads back as Nothing, so consumers should check it before walking the tree.
    ''' </summary>
    Private rootFolderField As KpiInstanceTreeFolder

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RootFolder() As KpiInstanceTreeFolder
        Get
            ' Returns the stored root as is; replacing a folder deeper in the tree raises events
            ' only on that folder, not on this reply.
            Return Me.rootFolderField
        End Get
        Set
            Me.rootFolderField = value
            Me.RaisePropertyChanged("RootFolder")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiInstanceGetStatusReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The reply reports one KPI's current status, with every member as an XML attribute. Most
    ''' figures come as a pair: a Decimal value and a formatted string stored separately.
    ''' </summary>
    Private nameField As String

    Private hasValueField As Boolean

    Private kpiValueField As Decimal

    ''' <summary>
    ''' The formatted string is an independent field. Setting KpiValue does not change it and
    ''' nothing keeps the two in agreement, so whoever fills the reply has to set both.
    ''' </summary>
    Private kpiValueFormattedField As String

    Private goalValueField As Decimal

    Private goalValueFormattedField As String

    Private varianceField As Decimal

    Private varianceFormattedField As String

    Private valueToGoalRatioField As Decimal

    Private valueToGoalRatioFormattedField As String

    Private closestAsOfDateField As System.DateTime

    Private closestAsOfDateFormattedField As String

    Private yellowTargetField As Decimal

    Private yellowTargetFormattedField As String

    Private greenTargetField As Decimal

    Private greenTargetFormattedField As String

    Private goalStateField As KpiGoalState

    Private goalAimTypeField As KpiGoalAimType

    Private distanceFromGoalField As Decimal

    Private distanceFromGoalFormattedField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasValue() As Boolean
        Get
            ' HasValue is kept apart from KpiValue, which as a Decimal cannot be Nothing and reads
            ' 0 when unset; this class never checks one against the other.
            Return Me.hasValueField
        End Get
        Set
            Me.hasValueField = value
            Me.RaisePropertyChanged("HasValue")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiValue() As Decimal
        Get
            ' None of the Decimal or Boolean properties in this class has a DefaultValue, so each
            ' one is written even when it is zero or False.
            Return Me.kpiValueField
        End Get
        Set
            Me.kpiValueField = value
            Me.RaisePropertyChanged("KpiValue")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiValueFormatted() As String
        Get
            Return Me.kpiValueFormattedField
        End Get
        Set
            Me.kpiValueFormattedField = value
            Me.RaisePropertyChanged("KpiValueFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalValue() As Decimal
        Get
            Return Me.goalValueField
        End Get
        Set
            Me.goalValueField = value
            Me.RaisePropertyChanged("GoalValue")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalValueFormatted() As String
        Get
            Return Me.goalValueFormattedField
        End Get
        Set
            Me.goalValueFormattedField = value
            Me.RaisePropertyChanged("GoalValueFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Variance() As Decimal
        Get
            ' This class computes nothing: variance, ratio and distance are taken as supplied. For
            ' example, a GoalValue of 0 causes no division error here, because no division
            ' happens.
            Return Me.varianceField
        End Get
        Set
            Me.varianceField = value
            Me.RaisePropertyChanged("Variance")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property VarianceFormatted() As String
        Get
            Return Me.varianceFormattedField
        End Get
        Set
            Me.varianceFormattedField = value
            Me.RaisePropertyChanged("VarianceFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ValueToGoalRatio() As Decimal
        Get
            Return Me.valueToGoalRatioField
        End Get
        Set
            Me.valueToGoalRatioField = value
            Me.RaisePropertyChanged("ValueToGoalRatio")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ValueToGoalRatioFormatted() As String
        Get
            Return Me.valueToGoalRatioFormattedField
        End Get
        Set
            Me.valueToGoalRatioFormattedField = value
            Me.RaisePropertyChanged("ValueToGoalRatioFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ClosestAsOfDate() As System.DateTime
        Get
            ' With no DefaultValue, an unset date is written as DateTime.MinValue rather than left
            ' out, unlike the dates in KpiInstanceSaveReply.
            Return Me.closestAsOfDateField
        End Get
        Set
            Me.closestAsOfDateField = value
            Me.RaisePropertyChanged("ClosestAsOfDate")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ClosestAsOfDateFormatted() As String
        Get
            Return Me.closestAsOfDateFormattedField
        End Get
        Set
            Me.closestAsOfDateFormattedField = value
            Me.RaisePropertyChanged("ClosestAsOfDateFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property YellowTarget() As Decimal
        Get
            ' The yellow and green targets are independent values. This class neither orders them
            ' nor compares them with KpiValue, and GoalState is supplied rather than derived from
            ' them.
            Return Me.yellowTargetField
        End Get
        Set
            Me.yellowTargetField = value
            Me.RaisePropertyChanged("YellowTarget")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property YellowTargetFormatted() As String
        Get
            Return Me.yellowTargetFormattedField
        End Get
        Set
            Me.yellowTargetFormattedField = value
            Me.RaisePropertyChanged("YellowTargetFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GreenTarget() As Decimal
        Get
            Return Me.greenTargetField
        End Get
        Set
            Me.greenTargetField = value
            Me.RaisePropertyChanged("GreenTarget")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GreenTargetFormatted() As String
        Get
            Return Me.greenTargetFormattedField
        End Get
        Set
            Me.greenTargetFormattedField = value
            Me.RaisePropertyChanged("GreenTargetFormatted")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalState() As KpiGoalState
        Get
            ' GoalState and GoalAimType are set separately. Nothing here checks that they agree
            ' with the targets or with DistanceFromGoal.
            Return Me.goalStateField
        End Get
        Set
            Me.goalStateField = value
            Me.RaisePropertyChanged("GoalState")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GoalAimType() As KpiGoalAimType
        Get
            Return Me.goalAimTypeField
        End Get
        Set
            Me.goalAimTypeField = value
            Me.RaisePropertyChanged("GoalAimType")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DistanceFromGoal() As Decimal
        Get
            ' The value is taken as given like Variance; it is a separate figure with its own
            ' formatted string, and nothing ties it to Variance.
            Return Me.distanceFromGoalField
        End Get
        Set
            Me.distanceFromGoalField = value
            Me.RaisePropertyChanged("DistanceFromGoal")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DistanceFromGoalFormatted() As String
        Get
            Return Me.distanceFromGoalFormattedField
        End Get
        Set
            Me.distanceFromGoalFormattedField = value
            Me.RaisePropertyChanged("DistanceFromGoalFormatted")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KpiInstanceHistoryOptions
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' This type is declared in the bb_dorvetec_kpi namespace rather than the API namespace used
    ''' by the other types. Its elements must carry that namespace, or the serializer will not
    ''' match them to this type.
    ''' </summary>
    Private historyTypeField As KpiInstanceHistoryType

    ''' <summary>
    ''' The initializer 0 matches DefaultValue(0). A count of zero is therefore not written, and an
    ''' options element without the attribute reads back as 0.
    ''' </summary>
    Private numberOfItemsToStoreField As Integer = 0

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HistoryType() As KpiInstanceHistoryType
        Get
            ' This property has no DefaultValue, so it is written as an attribute every time,
            ' whatever its value.
            Return Me.historyTypeField
        End Get
        Set
            Me.historyTypeField = value
            Me.RaisePropertyChanged("HistoryType")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property NumberOfItemsToStore() As Integer
        Get
            Return Me.numberOfItemsToStoreField
        End Get
        Set
            ' The value is stored without a range check, so negative counts are kept and
            ' serialized as given.
            Me.numberOfItemsToStoreField = value
            Me.RaisePropertyChanged("NumberOfItemsToStore")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This follows the same pattern as the other classes: handlers run synchronously on the
        ' thread that called the setter, before the setter returns.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
