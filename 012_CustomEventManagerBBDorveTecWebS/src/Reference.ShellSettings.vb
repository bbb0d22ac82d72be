' Defines XML-serializable message and settings types for a web service: a keyword search reply,
' installed-product and expiry replies, password expiration details, hosting identifiers, and the
' shell window settings with their search history and page and area settings. Each class keeps its
' data in private fields behind properties whose setters store the value and then raise
' PropertyChanged through the class's own RaisePropertyChanged helper, so bound views follow
' incoming replies. XmlSerializer attributes fix the wire shape: Order sets element sequence,
' XmlAttribute places scalars on the start tag, and DefaultValue pairs with matching field
' initializers so default values are left out yet read back unchanged. Classes nest by reference:
' ShellSettingsGetReply holds ShellSettings, which holds SearchHistory.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellFeatureSearchReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing store for KeywordSearchText; write it only through the property if listeners must
    ''' hear about the change, because direct field writes raise no event.
    ''' </summary>
    Private keywordSearchTextField As String
    
    ''' <summary>
    ''' Holds the result array by reference, so replacing single elements in it later raises
    ''' nothing; only assigning a whole new array through Results notifies.
    ''' </summary>
    Private resultsField() As ShellFeatureSearchResult
    
    ''' <summary>
    ''' Stays Nothing until a reply or caller sets it; with XmlArray an absent wrapper element
    ''' leaves it Nothing rather than an empty array.
    ''' </summary>
    Private ignoredWordsField() As String
    
    ''' <summary>
    ''' Plain string, written as an element only when not Nothing.
    ''' </summary>
    Private searchContextField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property KeywordSearchText() As String
        Get
            ' Returns the stored value directly, with no null substitution, so callers must check
            ' for Nothing themselves.
            Return Me.keywordSearchTextField
        End Get
        Set
            ' The value is stored before the event is raised, so a handler that reads
            ' KeywordSearchText sees the new text, not the old one.
            Me.keywordSearchTextField = value
            ' Raised on every assignment, even when the new value equals the old one; the string
            ' must match the property name exactly or name-based bindings will not refresh.
            Me.RaisePropertyChanged("KeywordSearchText")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property Results() As ShellFeatureSearchResult()
        Get
            ' Hands out the same array instance that is stored, with no copy.
            Return Me.resultsField
        End Get
        Set
            ' Order 1 puts the wrapper element between KeywordSearchText (0) and IgnoredWords (2);
            ' once any member uses Order, XmlSerializer requires it on every element member of the
            ' type.
            Me.resultsField = value
            ' Fires once per whole-array assignment; when XmlSerializer reads a reply it also
            ' calls this setter, so handlers may run during deserialization.
            Me.RaisePropertyChanged("Results")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property IgnoredWords() As String()
        Get
            ' Returns the stored array or Nothing; the getter never allocates.
            Return Me.ignoredWordsField
        End Get
        Set
            ' Same store-then-notify order as the other setters in this class.
            Me.ignoredWordsField = value
            ' The name string is the only link between the event and the property, so renaming the
            ' property means updating this literal too.
            Me.RaisePropertyChanged("IgnoredWords")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SearchContext() As String
        Get
            ' Returns whatever was last assigned, including Nothing.
            Return Me.searchContextField
        End Get
        Set
            ' Order 3 makes this the last element of the reply.
            Me.searchContextField = value
            ' Notification follows the store, matching the rest of the class.
            Me.RaisePropertyChanged("SearchContext")
        End Set
    End Property
    
    ''' <summary>
    ''' With no subscribers attached, RaiseEvent in Visual Basic does nothing, so these objects work
    ''' without any listener.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so other partial parts or subclasses can raise notifications, for example after
    ''' changing a field directly.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Passes Me as sender, so one handler shared by several instances can tell which object
        ' changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>  _
Partial Public Class TimeSpanValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single Long with no DefaultValue, so zero is still written as an element rather than
    ''' omitted.
    ''' </summary>
    Private ticksField As Long
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Ticks() As Long
        Get
            ' Returns the raw Long; any conversion to a duration type is left to callers.
            Return Me.ticksField
        End Get
        Set
            ' Stored as given, with no range check; negative values are kept as they are.
            Me.ticksField = value
            ' Raised after the store, like every setter in this document.
            Me.RaisePropertyChanged("Ticks")
        End Set
    End Property
    
    ''' <summary>
    ''' Same event pattern as the other classes; nothing is shared between instances.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Event arguments carry only the property name, not the old or new value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class DateTimeOffsetValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Kept apart from offsetMinutesField; the two fields are independent, and setting one never
    ''' adjusts the other.
    ''' </summary>
    Private dateTimeField As Date
    
    ''' <summary>
    ''' Whole minutes as an Integer; for example a value of 90 and a value of -90 are both stored as
    ''' given, with no range check.
    ''' </summary>
    Private offsetMinutesField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DateTime() As Date
        Get
            ' Returns the Date exactly as stored, whatever its Kind.
            Return Me.dateTimeField
        End Get
        Set
            ' No conversion or offset is applied here; pairing this with OffsetMinutes is up to
            ' callers.
            Me.dateTimeField = value
            ' Listeners get a separate notification for each of the two properties, so updating
            ' both raises two events.
            Me.RaisePropertyChanged("DateTime")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property OffsetMinutes() As Integer
        Get
            ' Defaults to zero when the element is missing from the XML, since the field has no
            ' initializer.
            Return Me.offsetMinutesField
        End Get
        Set
            ' Element Order 1 means the offset always follows DateTime on the wire.
            Me.offsetMinutesField = value
            Me.RaisePropertyChanged("OffsetMinutes")
        End Set
    End Property
    
    ''' <summary>
    ''' Same notification contract as the sibling types.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Sender is this instance, letting shared handlers distinguish objects.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class _WSDLInclude
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Eight fields, one of each referenced type, in element Order 0 through 7; all are optional
    ''' and stay Nothing unless set.
    ''' </summary>
    Private _rField As RelationshipOperationBase
    
    ''' <summary>
    ''' Stored by reference like the other fields here.
    ''' </summary>
    Private _fField As FieldBaseType
    
    ''' <summary>
    ''' No initializer, so it is Nothing on a new instance.
    ''' </summary>
    Private _dField As DataFormItemArrayValue
    
    ''' <summary>
    ''' Serialized at Order 3, between the _d and _dto elements.
    ''' </summary>
    Private _dcField As DuplicateRecordCheckType
    
    ''' <summary>
    ''' Links this class to DateTimeOffsetValue, which lives in the common-types XML namespace
    ''' rather than this class's namespace.
    ''' </summary>
    Private _dtoField As DateTimeOffsetValue
    
    ''' <summary>
    ''' Likewise links to TimeSpanValue from the common-types namespace.
    ''' </summary>
    Private _tsField As TimeSpanValue
    
    ''' <summary>
    ''' Stored as the declared base type; XmlSerializer writes a derived instance only if that
    ''' derived type is known to it.
    ''' </summary>
    Private _wpbField As WebPartBase
    
    ''' <summary>
    ''' Last field, serialized at Order 7.
    ''' </summary>
    Private _scField As SettingCondition
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property _r() As RelationshipOperationBase
        Get
            ' Returns the stored reference as is.
            Return Me._rField
        End Get
        Set
            ' Store before notify, as in every setter here.
            Me._rField = value
            ' The event name is the literal "_r", matching the property name exactly.
            Me.RaisePropertyChanged("_r")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property _f() As FieldBaseType
        Get
            ' Returns Nothing until set.
            Return Me._fField
        End Get
        Set
            ' Assigning Nothing is allowed, and XmlSerializer then leaves the element out.
            Me._fField = value
            ' Literal must stay in step with the property name.
            Me.RaisePropertyChanged("_f")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property _d() As DataFormItemArrayValue
        Get
            ' Plain reference getter.
            Return Me._dField
        End Get
        Set
            ' No validation on the assigned value.
            Me._dField = value
            ' Raised on every assignment.
            Me.RaisePropertyChanged("_d")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property _dc() As DuplicateRecordCheckType
        Get
            ' Returns the stored value.
            Return Me._dcField
        End Get
        Set
            ' Stored as given.
            Me._dcField = value
            ' Notifies with the exact property name.
            Me.RaisePropertyChanged("_dc")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property _dto() As DateTimeOffsetValue
        Get
            ' Returns the nested object, not a copy.
            Return Me._dtoField
        End Get
        Set
            ' Changes made later inside the nested object raise that object's own event, not this
            ' one.
            Me._dtoField = value
            ' Raised only when the reference itself is replaced.
            Me.RaisePropertyChanged("_dto")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property _ts() As TimeSpanValue
        Get
            ' Returns the nested reference.
            Return Me._tsField
        End Get
        Set
            ' Same reference semantics as _dto.
            Me._tsField = value
            ' Notifies listeners after the store.
            Me.RaisePropertyChanged("_ts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property _wpb() As WebPartBase
        Get
            ' Returns the stored base-typed reference.
            Return Me._wpbField
        End Get
        Set
            ' Stored without type checks beyond the declared type.
            Me._wpbField = value
            ' Literal matches the property name.
            Me.RaisePropertyChanged("_wpb")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property _sc() As SettingCondition
        Get
            ' Getter for the last member.
            Return Me._scField
        End Get
        Set
            ' Store first, then notify.
            Me._scField = value
            ' Final notification literal in this class.
            Me.RaisePropertyChanged("_sc")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this class alone.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise with sender and name.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class GetInstalledProductListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' GUID list; each entry becomes an element named "ip" inside the InstalledProductList wrapper,
    ''' and IsNullable false means no entry is ever written with xsi:nil.
    ''' </summary>
    Private installedProductListField() As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ip", IsNullable:=false)>  _
    Public Property InstalledProductList() As System.Guid()
        Get
            ' Returns the stored array; an absent wrapper on read leaves it Nothing.
            Return Me.installedProductListField
        End Get
        Set
            ' Stores the array reference; element edits after this raise nothing.
            Me.installedProductListField = value
            ' One notification per whole-list assignment.
            Me.RaisePropertyChanged("InstalledProductList")
        End Set
    End Property
    
    ''' <summary>
    ''' Same event pattern as the other classes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Sender and property name only.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AllProductsExpiredReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The False initializer matches DefaultValue(false), so a false value is omitted from the XML
    ''' and an absent attribute still reads back as False.
    ''' </summary>
    Private allExpiredField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property AllExpired() As Boolean
        Get
            ' Returns the flag directly.
            Return Me.allExpiredField
        End Get
        Set
            ' Setting False omits the attribute on the next serialization; setting True writes
            ' AllExpired="true".
            Me.allExpiredField = value
            ' Raised even when the flag does not change.
            Me.RaisePropertyChanged("AllExpired")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this reply.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class PasswordExpirationInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Integer with no DefaultValue, so zero is still written as an element.
    ''' </summary>
    Private daysThresholdField As Integer
    
    ''' <summary>
    ''' Also always written, since it has no DefaultValue; only PasswordNeverExpires is omitted when
    ''' False.
    ''' </summary>
    Private promptUserField As Boolean
    
    ''' <summary>
    ''' Initializer matches DefaultValue(false); changing one without the other would break
    ''' round-trips, since an omitted value would read back as the initializer.
    ''' </summary>
    Private passwordNeverExpiresField As Boolean = false
    
    ''' <summary>
    ''' Nothing leaves the element out entirely.
    ''' </summary>
    Private promptMessageField As String
    
    ''' <summary>
    ''' Nullable with IsNullable true on its element: Nothing is written as an empty element marked
    ''' xsi:nil="true" rather than left out, and reads back as Nothing.
    ''' </summary>
    Private daysUntilPasswordExpiresField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Same nil handling as daysUntilPasswordExpiresField.
    ''' </summary>
    Private passwordExpirationDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Same nil handling; each of the three nullable fields is independent of the others.
    ''' </summary>
    Private passwordLastChangedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Plain Integer, always written, zero when absent on read.
    ''' </summary>
    Private maxPasswordAgeInDaysField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DaysThreshold() As Integer
        Get
            ' Returns the stored threshold as is.
            Return Me.daysThresholdField
        End Get
        Set
            ' No range check is applied.
            Me.daysThresholdField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("DaysThreshold")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PromptUser() As Boolean
        Get
            ' Returns the stored flag.
            Return Me.promptUserField
        End Get
        Set
            ' Stored as given; nothing here derives it from the other fields.
            Me.promptUserField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("PromptUser")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property PasswordNeverExpires() As Boolean
        Get
            ' Returns False unless set, thanks to the initializer.
            Return Me.passwordNeverExpiresField
        End Get
        Set
            ' False leaves the element out of the XML; True writes it at Order 2.
            Me.passwordNeverExpiresField = value
            ' Raised on every assignment.
            Me.RaisePropertyChanged("PasswordNeverExpires")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property PromptMessage() As String
        Get
            ' Returns Nothing if no message was set.
            Return Me.promptMessageField
        End Get
        Set
            ' Stored unchanged.
            Me.promptMessageField = value
            ' Notifies with the exact name.
            Me.RaisePropertyChanged("PromptMessage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
    Public Property DaysUntilPasswordExpires() As System.Nullable(Of Integer)
        Get
            ' Callers must check HasValue before reading Value.
            Return Me.daysUntilPasswordExpiresField
        End Get
        Set
            ' Assigning Nothing makes the next serialization write a nil element.
            Me.daysUntilPasswordExpiresField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("DaysUntilPasswordExpires")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
    Public Property PasswordExpirationDate() As System.Nullable(Of Date)
        Get
            ' May be Nothing; check HasValue first.
            Return Me.passwordExpirationDateField
        End Get
        Set
            ' Stored without conversion of Date Kind.
            Me.passwordExpirationDateField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("PasswordExpirationDate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
    Public Property PasswordLastChanged() As System.Nullable(Of Date)
        Get
            ' May be Nothing.
            Return Me.passwordLastChangedField
        End Get
        Set
            ' Independent of PasswordExpirationDate; neither is recomputed from the other.
            Me.passwordLastChangedField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("PasswordLastChanged")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property MaxPasswordAgeInDays() As Integer
        Get
            ' Returns the stored integer.
            Return Me.maxPasswordAgeInDaysField
        End Get
        Set
            ' No validation on the value.
            Me.maxPasswordAgeInDaysField = value
            ' Final notification in this class.
            Me.RaisePropertyChanged("MaxPasswordAgeInDays")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class HostingSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A Guid attribute with no DefaultValue, so it is always written, including on a new instance
    ''' that was never set.
    ''' </summary>
    Private databaseIDField As System.Guid
    
    ''' <summary>
    ''' Same as databaseIDField: always written.
    ''' </summary>
    Private siteInfoIDField As System.Guid
    
    ''' <summary>
    ''' Initializer "" matches DefaultValue(""), so an empty LinkURL is omitted; a Nothing value is
    ''' also not written, and on read the missing attribute leaves the "" initializer.
    ''' </summary>
    Private linkURLField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DatabaseID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.databaseIDField
        End Get
        Set
            ' Stored as given.
            Me.databaseIDField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("DatabaseID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SiteInfoID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.siteInfoIDField
        End Get
        Set
            ' Stored as given.
            Me.siteInfoIDField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("SiteInfoID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property LinkURL() As String
        Get
            ' Returns "" on a new instance rather than Nothing.
            Return Me.linkURLField
        End Get
        Set
            ' Assigning Nothing replaces the initializer value; the getter then returns Nothing
            ' until reset.
            Me.linkURLField = value
            ' Raised on every assignment.
            Me.RaisePropertyChanged("LinkURL")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellSettingsGetReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Single nested settings object; Nothing means the reply carried no Settings element.
    ''' </summary>
    Private settingsField As ShellSettings
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Settings() As ShellSettings
        Get
            ' Returns the nested object by reference.
            Return Me.settingsField
        End Get
        Set
            ' Replacing the object notifies here; changes inside it notify only on the nested
            ' object.
            Me.settingsField = value
            ' Literal matches the property name.
            Me.RaisePropertyChanged("Settings")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this reply.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class ShellSettings
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nested history object, written as element Order 0 when not Nothing.
    ''' </summary>
    Private recentSearchHistoryField As SearchHistory
    
    ''' <summary>
    ''' Array written as a wrapper element at Order 1.
    ''' </summary>
    Private pageSettingsField() As ShellPageSettings
    
    ''' <summary>
    ''' Array written as a wrapper element at Order 2.
    ''' </summary>
    Private functionalAreaSettingsField() As ShellFunctionalAreaSettings
    
    ''' <summary>
    ''' Each Boolean below has an initializer equal to its DefaultValue, so a new instance
    ''' serializes with none of these attributes; for example, setting HistoryBar to True and
    ''' MenuBar to False writes only HistoryBar="true" MenuBar="false".
    ''' </summary>
    Private menuBarField As Boolean = true
    
    ''' <summary>
    ''' Defaults to True; the attribute appears only when False.
    ''' </summary>
    Private statusBarField As Boolean = true
    
    ''' <summary>
    ''' Defaults to True; the attribute appears only when False.
    ''' </summary>
    Private explorerBarField As Boolean = true
    
    ''' <summary>
    ''' Defaults to True; the attribute appears only when False.
    ''' </summary>
    Private favoritesBarField As Boolean = true
    
    ''' <summary>
    ''' Defaults to False; the attribute appears only when True.
    ''' </summary>
    Private historyBarField As Boolean = false
    
    ''' <summary>
    ''' Defaults to False; the attribute appears only when True.
    ''' </summary>
    Private showToolbarTextField As Boolean = false
    
    ''' <summary>
    ''' Defaults to False; the attribute appears only when True.
    ''' </summary>
    Private maximizedField As Boolean = false
    
    ''' <summary>
    ''' Defaults to True; the attribute appears only when False.
    ''' </summary>
    Private searchBarField As Boolean = true
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RecentSearchHistory() As SearchHistory
        Get
            ' Returns Nothing if no history was supplied.
            Return Me.recentSearchHistoryField
        End Get
        Set
            ' Stored by reference.
            Me.recentSearchHistoryField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("RecentSearchHistory")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property PageSettings() As ShellPageSettings()
        Get
            ' Returns the stored array.
            Return Me.pageSettingsField
        End Get
        Set
            ' Element edits after assignment raise nothing here.
            Me.pageSettingsField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("PageSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property FunctionalAreaSettings() As ShellFunctionalAreaSettings()
        Get
            ' Returns the stored array.
            Return Me.functionalAreaSettingsField
        End Get
        Set
            ' Stored by reference.
            Me.functionalAreaSettingsField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("FunctionalAreaSettings")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property MenuBar() As Boolean
        Get
            ' Returns True on a new instance.
            Return Me.menuBarField
        End Get
        Set
            ' Setting False makes MenuBar="false" appear in the XML.
            Me.menuBarField = value
            ' Raised even when the value is unchanged.
            Me.RaisePropertyChanged("MenuBar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property StatusBar() As Boolean
        Get
            ' Returns True on a new instance.
            Return Me.statusBarField
        End Get
        Set
            ' Stored as given.
            Me.statusBarField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("StatusBar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property ExplorerBar() As Boolean
        Get
            ' Returns True on a new instance.
            Return Me.explorerBarField
        End Get
        Set
            ' Stored as given.
            Me.explorerBarField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("ExplorerBar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property FavoritesBar() As Boolean
        Get
            ' Returns True on a new instance.
            Return Me.favoritesBarField
        End Get
        Set
            ' Stored as given.
            Me.favoritesBarField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("FavoritesBar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HistoryBar() As Boolean
        Get
            ' Returns False on a new instance.
            Return Me.historyBarField
        End Get
        Set
            ' Setting True makes HistoryBar="true" appear in the XML.
            Me.historyBarField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("HistoryBar")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowToolbarText() As Boolean
        Get
            ' Returns False on a new instance.
            Return Me.showToolbarTextField
        End Get
        Set
            ' Stored as given.
            Me.showToolbarTextField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("ShowToolbarText")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property Maximized() As Boolean
        Get
            ' Returns False on a new instance.
            Return Me.maximizedField
        End Get
        Set
            ' Stored as given.
            Me.maximizedField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("Maximized")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SearchBar() As Boolean
        Get
            ' Returns True on a new instance.
            Return Me.searchBarField
        End Get
        Set
            ' Stored as given.
            Me.searchBarField = value
            ' Last notification literal in this class.
            Me.RaisePropertyChanged("SearchBar")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class SearchHistory
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Array written as a wrapper element, the only element member of this class; the other two
    ''' members are attributes.
    ''' </summary>
    Private itemsField() As String
    
    ''' <summary>
    ''' Enum attribute with no DefaultValue, so it is always written, even when left at its default.
    ''' </summary>
    Private searchTypeField As ShellFindType
    
    ''' <summary>
    ''' Guid attribute, always written.
    ''' </summary>
    Private quickFindTaskIDField As System.Guid
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Items() As String()
        Get
            ' Returns the stored array, or Nothing.
            Return Me.itemsField
        End Get
        Set
            ' Stored by reference; element edits later raise nothing.
            Me.itemsField = value
            ' Raised after the store.
            Me.RaisePropertyChanged("Items")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchType() As ShellFindType
        Get
            ' Returns the stored enum value.
            Return Me.searchTypeField
        End Get
        Set
            ' Stored as given.
            Me.searchTypeField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("SearchType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QuickFindTaskID() As System.Guid
        Get
            ' Returns the stored Guid.
            Return Me.quickFindTaskIDField
        End Get
        Set
            ' Stored as given.
            Me.quickFindTaskIDField = value
            ' Notifies listeners.
            Me.RaisePropertyChanged("QuickFindTaskID")
        End Set
    End Property
    
    ''' <summary>
    ''' Event field for this class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Standard raise with sender and property name, the same contract as every other class
        ' here.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
