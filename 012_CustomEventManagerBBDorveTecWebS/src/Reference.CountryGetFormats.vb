' Defines the reply and row types of a web service API, whose instances XmlSerializer writes to
' and reads from XML. The attributes on each property decide whether it becomes an XML attribute,
' an ordered child element or a wrapped array. CountryGetFormatsReply holds arrays of country and
' format rows, and ConfigurationDataListReply holds configuration descriptions.
' CodeTableGetLookupInfoReply nests a CodeTableEntryGetListReply whose Rows are
' TableEntryListOutputRow items. Every setter stores into a private backing field and then raises
' PropertyChanged, so bound views refresh after any assignment, including those the deserializer
' makes.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CountryGetFormatsFormatRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as the ID attribute in the Guid's string form; when the attribute is absent,
    ''' deserialization never calls the setter and the field stays Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Like the other string fields of this row, this stays Nothing when its attribute is missing
    ''' from the XML and becomes an empty string when the attribute is present but empty; a Nothing
    ''' value is left out of the output entirely.
    ''' </summary>
    Private addressField As String
    
    Private cityField As String
    
    Private stateField As String
    
    Private postCodeField As String
    
    Private dpcField As String
    
    Private cartField As String
    
    Private lotField As String
    
    Private countyField As String
    
    Private congressionalDistrictField As String
    
    Private stateHouseDistrictField As String
    
    Private stateSenateDistrictField As String
    
    Private localPrecinctField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            ' Returns the stored value as is; nothing is computed, trimmed or defaulted on read.
            Return Me.idField
        End Get
        Set
            ' The field is written before the notification, so a handler that reads ID back from
            ' the sender already sees the new value.
            Me.idField = value
            ' Fires on every assignment, even one that repeats the current value, because there is
            ' no equality check first; during deserialization the instance is brand new, so no
            ' handler can be attached yet.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Address() As String
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            ' This literal must match the property name exactly, because listeners filter on it;
            ' renaming the property without updating the string leaves bindings waiting for a name
            ' that is never raised.
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
            Me.RaisePropertyChanged("City")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
            ' Raising the name State after the assignment follows the same pattern as every other
            ' setter, so a single handler can treat all properties of this row alike.
            Me.RaisePropertyChanged("State")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PostCode() As String
        Get
            Return Me.postCodeField
        End Get
        Set
            Me.postCodeField = value
            ' PostCode is held as text, so leading zeros and letters survive the round trip; no
            ' format check is applied on set.
            Me.RaisePropertyChanged("PostCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Dpc() As String
        Get
            Return Me.dpcField
        End Get
        Set
            Me.dpcField = value
            Me.RaisePropertyChanged("Dpc")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cart() As String
        Get
            Return Me.cartField
        End Get
        Set
            Me.cartField = value
            Me.RaisePropertyChanged("Cart")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Lot() As String
        Get
            Return Me.lotField
        End Get
        Set
            Me.lotField = value
            Me.RaisePropertyChanged("Lot")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property County() As String
        Get
            Return Me.countyField
        End Get
        Set
            Me.countyField = value
            ' Each district and county value is stored as free text with no link to the other
            ' fields; setting one does not clear or recompute the others.
            Me.RaisePropertyChanged("County")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CongressionalDistrict() As String
        Get
            Return Me.congressionalDistrictField
        End Get
        Set
            Me.congressionalDistrictField = value
            Me.RaisePropertyChanged("CongressionalDistrict")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StateHouseDistrict() As String
        Get
            Return Me.stateHouseDistrictField
        End Get
        Set
            Me.stateHouseDistrictField = value
            Me.RaisePropertyChanged("StateHouseDistrict")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property StateSenateDistrict() As String
        Get
            Return Me.stateSenateDistrictField
        End Get
        Set
            Me.stateSenateDistrictField = value
            Me.RaisePropertyChanged("StateSenateDistrict")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LocalPrecinct() As String
        Get
            Return Me.localPrecinctField
        End Get
        Set
            Me.localPrecinctField = value
            Me.RaisePropertyChanged("LocalPrecinct")
        End Set
    End Property
    
    ''' <summary>
    ''' Declaring the event with Implements is what satisfies INotifyPropertyChanged, and VB
    ''' supplies the hidden delegate field that RaiseEvent invokes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Being Protected, only code inside this class or a derived class can signal a change; callers
    ''' outside signal changes only through the property setters.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so no null check is needed; the
        ' event args carry only the name, and handlers must read the new value from the sender.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CountryGetFormatsCountryRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as the ID attribute; an absent attribute leaves Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
    ''' <summary>
    ''' Another Guid attribute; the row stores it as a plain value, and nothing in this class checks
    ''' it against any other data.
    ''' </summary>
    Private formatIDField As System.Guid
    
    ''' <summary>
    ''' A Byte limits the code to 0 through 255; an attribute such as 300 or a non-numeric value
    ''' makes XmlSerializer throw while reading instead of truncating.
    ''' </summary>
    Private phoneFormatCodeField As Byte
    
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
    Public Property FormatID() As System.Guid
        Get
            Return Me.formatIDField
        End Get
        Set
            Me.formatIDField = value
            Me.RaisePropertyChanged("FormatID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PhoneFormatCode() As Byte
        Get
            Return Me.phoneFormatCodeField
        End Get
        Set
            Me.phoneFormatCodeField = value
            ' Raised even when the same code is assigned again, as with every other setter here.
            Me.RaisePropertyChanged("PhoneFormatCode")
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
Partial Public Class CountryGetFormatsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written inside a Countries wrapper element with one r element per row; an absent wrapper
    ''' leaves Nothing, while an empty wrapper yields a zero-length array, so callers must handle
    ''' both.
    ''' </summary>
    Private countriesField() As CountryGetFormatsCountryRow
    
    ''' <summary>
    ''' Order 0 and 1 fix Countries before Formats in the XML; once one element member has an Order,
    ''' XmlSerializer rejects the type unless every element member has one, so a new member needs an
    ''' Order too.
    ''' </summary>
    Private formatsField() As CountryGetFormatsFormatRow
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property Countries() As CountryGetFormatsCountryRow()
        Get
            ' Returns the stored array itself, so a caller that changes an element sees that
            ' change here, but no PropertyChanged is raised; only replacing the whole array
            ' notifies.
            Return Me.countriesField
        End Get
        Set
            ' Keeps the caller's array reference without copying it, so later edits to that array
            ' by the caller show through this property.
            Me.countriesField = value
            Me.RaisePropertyChanged("Countries")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property Formats() As CountryGetFormatsFormatRow()
        Get
            ' Same reference semantics as Countries: the array is shared, and a change to an
            ' element does not notify.
            Return Me.formatsField
        End Get
        Set
            ' Setting Nothing is allowed and makes the serializer leave out the Formats wrapper
            ' entirely.
            Me.formatsField = value
            Me.RaisePropertyChanged("Formats")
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
Partial Public Class ConfigurationDataDescription
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as an attribute, so a configuration entry is written as a single element carrying
    ''' three attributes.
    ''' </summary>
    Private idField As System.Guid
    
    Private nameField As String
    
    ''' <summary>
    ''' Held as text exactly as received; no path handling or existence check happens here.
    ''' </summary>
    Private configurationDataFolderField As String
    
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ConfigurationDataFolder() As String
        Get
            Return Me.configurationDataFolderField
        End Get
        Set
            Me.configurationDataFolderField = value
            ' The notification name matches the property, as bindings require; keep the two in
            ' step.
            Me.RaisePropertyChanged("ConfigurationDataFolder")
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
Partial Public Class ConfigurationDataListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The item name is the same as the wrapper name, so each description appears as a
    ''' ConfigurationDataDefinitions element nested inside a ConfigurationDataDefinitions wrapper;
    ''' changing either name breaks XML exchanged with the other side.
    ''' </summary>
    Private configurationDataDefinitionsField() As ConfigurationDataDescription
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("ConfigurationDataDefinitions")>  _
    Public Property ConfigurationDataDefinitions() As ConfigurationDataDescription()
        Get
            Return Me.configurationDataDefinitionsField
        End Get
        Set
            ' Stores the reference as given; Nothing omits the wrapper, while an empty array
            ' writes an empty wrapper.
            Me.configurationDataDefinitionsField = value
            Me.RaisePropertyChanged("ConfigurationDataDefinitions")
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
Partial Public Class ConfigurationDataInformationReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The Order values 0 to 4 on this class fix the child element sequence, DisplayName first and
    ''' ImportCodeTablePermissions last; reading XML whose elements come in a different order can
    ''' leave members unset.
    ''' </summary>
    Private displayNameField As String
    
    ''' <summary>
    ''' Written as a child element rather than an attribute, unlike the row IDs above; an absent
    ''' element leaves Guid.Empty.
    ''' </summary>
    Private catalogIDField As System.Guid
    
    ''' <summary>
    ''' A nested object written as a child element; when it is Nothing the element is omitted, and
    ''' reading XML without that element leaves it Nothing.
    ''' </summary>
    Private exportFormMetadataField As FormMetaData
    
    ''' <summary>
    ''' With no XmlArrayItem name given, each entry is written under the element name XmlSerializer
    ''' derives from CodeTablePerm.
    ''' </summary>
    Private exportCodeTablePermissionsField() As CodeTablePerm
    
    ''' <summary>
    ''' Kept separate from the export array; the two arrays may hold different entries, and neither
    ''' setter touches the other.
    ''' </summary>
    Private importCodeTablePermissionsField() As CodeTablePerm
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
            Me.RaisePropertyChanged("DisplayName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CatalogID() As System.Guid
        Get
            Return Me.catalogIDField
        End Get
        Set
            Me.catalogIDField = value
            Me.RaisePropertyChanged("CatalogID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ExportFormMetadata() As FormMetaData
        Get
            Return Me.exportFormMetadataField
        End Get
        Set
            Me.exportFormMetadataField = value
            Me.RaisePropertyChanged("ExportFormMetadata")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property ExportCodeTablePermissions() As CodeTablePerm()
        Get
            Return Me.exportCodeTablePermissionsField
        End Get
        Set
            Me.exportCodeTablePermissionsField = value
            Me.RaisePropertyChanged("ExportCodeTablePermissions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
    Public Property ImportCodeTablePermissions() As CodeTablePerm()
        Get
            Return Me.importCodeTablePermissionsField
        End Get
        Set
            Me.importCodeTablePermissionsField = value
            Me.RaisePropertyChanged("ImportCodeTablePermissions")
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
Partial Public Class ConditionSettingExistsReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as a child element with the text true or false; an absent element leaves False, so a
    ''' missing value cannot be told apart from a real False.
    ''' </summary>
    Private existsField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Exists() As Boolean
        Get
            Return Me.existsField
        End Get
        Set
            Me.existsField = value
            ' Raised only when the property is assigned, which for a reply read from XML happens
            ' during deserialization before any handler exists.
            Me.RaisePropertyChanged("Exists")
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
Partial Public Class CodeTableGetLookupInfoReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Each of the three permission flags is a separate Boolean element that defaults to False when
    ''' absent, so a reply missing these elements grants no add, delete or update.
    ''' </summary>
    Private currentUserCanAddField As Boolean
    
    Private currentUserCanDeleteField As Boolean
    
    Private currentUserCanUpdateField As Boolean
    
    ''' <summary>
    ''' Embeds a full list reply as the Entries child element, so the rows and sort method of a
    ''' lookup arrive inside this reply rather than in a separate call result.
    ''' </summary>
    Private entriesField As CodeTableEntryGetListReply
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CurrentUserCanAdd() As Boolean
        Get
            Return Me.currentUserCanAddField
        End Get
        Set
            Me.currentUserCanAddField = value
            Me.RaisePropertyChanged("CurrentUserCanAdd")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CurrentUserCanDelete() As Boolean
        Get
            Return Me.currentUserCanDeleteField
        End Get
        Set
            Me.currentUserCanDeleteField = value
            Me.RaisePropertyChanged("CurrentUserCanDelete")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property CurrentUserCanUpdate() As Boolean
        Get
            Return Me.currentUserCanUpdateField
        End Get
        Set
            Me.currentUserCanUpdateField = value
            Me.RaisePropertyChanged("CurrentUserCanUpdate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Entries() As CodeTableEntryGetListReply
        Get
            ' Returns the nested object by reference; changes made to its Rows or SortMethod
            ' notify only that object's own handlers, not handlers attached here.
            Return Me.entriesField
        End Get
        Set
            Me.entriesField = value
            Me.RaisePropertyChanged("Entries")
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
Partial Public Class CodeTableEntryGetListReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each row is written as an r element inside a Rows wrapper, matching the row naming used by
    ''' CountryGetFormatsReply.
    ''' </summary>
    Private rowsField() As TableEntryListOutputRow
    
    ''' <summary>
    ''' The initializer sets Alpha before deserialization runs, so a reply whose XML has no
    ''' SortMethod element keeps Alpha.
    ''' </summary>
    Private sortMethodField As ListSortMethod = ListSortMethod.Alpha
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r")>  _
    Public Property Rows() As TableEntryListOutputRow()
        Get
            Return Me.rowsField
        End Get
        Set
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(0),  _
     System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SortMethod() As ListSortMethod
        Get
            ' The DefaultValue attribute lets XmlSerializer leave this element out when the value
            ' matches the declared default, and the initializer above is what a reader then gets.
            Return Me.sortMethodField
        End Get
        Set
            ' Any value of the enum type can be assigned here, and nothing on this class reorders
            ' Rows to match it.
            Me.sortMethodField = value
            Me.RaisePropertyChanged("SortMethod")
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
Partial Public Class TableEntryListOutputRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as the ID attribute of an r element; an absent attribute gives Guid.Empty.
    ''' </summary>
    Private idField As System.Guid
    
    Private codeField As String
    
    ''' <summary>
    ''' An Integer attribute; text that is not a valid 32-bit integer makes deserialization throw,
    ''' while an absent attribute leaves 0.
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
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
            Me.RaisePropertyChanged("Code")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Sequence() As Integer
        Get
            ' Returns the stored number unchanged; nothing here keeps Sequence values unique
            ' across rows.
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
            ' Changing Sequence notifies only this row; the containing Rows array is not
            ' reordered.
            Me.RaisePropertyChanged("Sequence")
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
Partial Public Class CodeTableGetDescriptionReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only data member, written as a Description child element; it stays Nothing when the
    ''' element is absent.
    ''' </summary>
    Private descriptionField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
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
Partial Public Class CodeTableEntryUpdateReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The class has no data properties, so it serializes as an empty element; the event is still
    ''' declared so the class implements INotifyPropertyChanged like every other reply here.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' No property on this class calls this method, so the event only fires if a derived class
        ' calls it.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Partial Public Class CodeTableEntryGetIDReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written as an ID child element, not an attribute as on the row classes; Guid.Empty is what a
    ''' caller sees when the element is missing.
    ''' </summary>
    Private idField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' Notifies after the new ID is stored, consistent with every other setter in this
            ' file.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Builds a fresh event args object per call, with the property name as its only content.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
