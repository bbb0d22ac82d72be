' Defines the data shapes that the web service API exchanges for the application shell: task and
' functional-area descriptions, task status, quick-find folders, feature search results, per-user
' shell and page settings, favorites, password expiration data and hosting details. Each class
' holds only public fields, and System.Xml.Serialization attributes fix how those fields appear in
' XML. Renaming a field, changing an XmlArrayItem name or moving a field between attribute and
' element therefore changes the XML contract. Reply classes wrap the info classes, which nest
' further; for example, ShellGetAllTasksReply holds ShellFunctionalAreaInfo entries, and each of
' those holds ShellFunctionalAreaTaskInfo tasks. A field with a DefaultValue is left out of the
' XML when it equals that value, and its initializer restores the same value when the attribute is
' missing, so the two must always match.
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel

Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

    'Functional area task information.
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellFunctionalAreaTaskInfo

        ''' <summary>
        ''' Typed as Object, so whatever runtime type is stored here must be one the XML serializer
        ''' can map, and the written element carries an xsi:type to say which type it is. Storing an
        ''' arbitrary class that the serializer does not know makes serialization throw.
        ''' </summary>
        Public Action As Object
        ''' <summary>
        ''' These three members have no XML attribute, so each is written as a child element named
        ''' after the field, and a Nothing value is simply left out.
        ''' </summary>
        Public PervasiveSearchOptions As TaskPervasiveSearchOptions
        Public GlobalAddMenuOptions As TaskGlobalAddMenuOptions
        Public MetaTags As MetaTags

        ''' <summary>
        ''' Each array entry is written as its own &lt;dependencies&gt; element inside a
        ''' &lt;TaskDependencies&gt; wrapper. The item name is singular per entry even though it
        ''' reads as plural, so readers of the raw XML must match it exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("dependencies")> _
        Public TaskDependencies() As TaskDependencyType

        ''' <summary>
        ''' An XML attribute with no DefaultValue, so it is written on every task regardless of its
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

        ''' <summary>
        ''' Description is an attribute here, but in ShellFunctionalAreaInfo it is a child element.
        ''' The empty-string default means an empty description is not written, and a missing
        ''' attribute reads back as "".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public Description As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public TaskGroup As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public TaskGroupImageKey As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public ImageKey As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public SmallImageKey As String = ""

        ''' <summary>
        ''' No DefaultValue is given, so the enum member name is always written as the attribute
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public TaskType As ActionItemType

        ''' <summary>
        ''' Each of these Boolean flags is written only when True. An absent attribute reads back as
        ''' False through the matching initializer.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public DisplayOnHomePage As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public DisplayAsAction As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public AppendSeparator As Boolean = False

        ''' <summary>
        ''' Folder and the folder image and group keys below follow the same rule: they are omitted
        ''' when empty and restored to "" when absent.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public Folder As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public FolderImageKey As String = ""

        ''' <summary>
        ''' Written only when True; a task from XML without this attribute is treated as not
        ''' customizable.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public IsCustomizable As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public FolderTaskGroup As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public FolderTaskGroupImageKey As String = ""

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetTaskWizardReply

        ''' <summary>
        ''' A Nothing TaskWizard is left out of the reply XML and reads back as Nothing, so callers
        ''' must check for it.
        ''' </summary>
        Public TaskWizard As ShellTaskWizardInfo

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellTaskStatusInfo

        ''' <summary>
        ''' Identifies the task whose status this reports. It is always written because it has no
        ''' default.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        ''' <summary>
        ''' The default is StatusCode.Error, not a success value: a status equal to Error is not
        ''' written, and a reply whose Status attribute is missing reads back as Error. Changing the
        ''' initializer without also changing the DefaultValue would silently change how absent
        ''' statuses are read.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(StatusCode.Error)> _
        Public Status As StatusCode = StatusCode.Error

        ''' <summary>
        ''' Omitted when empty, so a missing description and an empty one cannot be told apart after
        ''' a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public Description As String = ""

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetTaskStatusReply

        ''' <summary>
        ''' Wraps the single status object; a Nothing value produces no &lt;TaskStatus&gt; element.
        ''' </summary>
        Public TaskStatus As ShellTaskStatusInfo

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetTaskReply

        ''' <summary>
        ''' Carries one full task description of the same shape used inside the task lists of
        ''' ShellFunctionalAreaInfo.
        ''' </summary>
        Public Task As ShellFunctionalAreaTaskInfo

    End Class


    'Quick Find
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellQuickFindFolder

        ''' <summary>
        ''' Recursive: a folder holds subfolders of its own type, so quick-find entries form a tree
        ''' of any depth. Each subfolder is written as an &lt;f&gt; element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
        Public Folders() As ShellQuickFindFolder

        ''' <summary>
        ''' Tasks directly inside this folder, each written as a &lt;t&gt; element. The same short
        ''' names are used by ShellGetQuickFindTasksReply, so both levels read the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("t")> _
        Public Tasks() As ShellQuickFindTask

        ''' <summary>
        ''' A Nothing folder name or image key is not written as an attribute at all, because these
        ''' strings have no default value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public FolderName As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ImageKey As String

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellQuickFindTask

        ''' <summary>
        ''' The task identifier is always written. TaskName and ImageKey are omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public TaskID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public TaskName As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ImageKey As String

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetQuickFindTasksReply

        ''' <summary>
        ''' Top-level quick-find tasks that sit outside any folder, written as &lt;t&gt; items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("t")> _
        Public QuickFindTasks() As ShellQuickFindTask

        ''' <summary>
        ''' Root folders of the quick-find tree, written as &lt;f&gt; items; each may recurse
        ''' through ShellQuickFindFolder.Folders.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")> _
        Public Folders() As ShellQuickFindFolder

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetBrandOptionsReply

        ''' <summary>
        ''' A single ShellOptions object, written as a child element when not Nothing.
        ''' </summary>
        Public ShellOptions As ShellOptions

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetAllTasksReply

        ''' <summary>
        ''' Every functional area is written as an &lt;area&gt; item. ShellGetNavigationReply
        ''' carries the same type under the item name &lt;fa&gt;, so code parsing raw XML must use
        ''' the name that belongs to each reply.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("area")> _
        Public Areas() As ShellFunctionalAreaInfo

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellFunctionalAreaInfo

        ''' <summary>
        ''' Written as a child element rather than an attribute, unlike Name and the image keys
        ''' below.
        ''' </summary>
        Public Description As String

        ''' <summary>
        ''' The tasks of this area, each written as a &lt;tsk&gt; item.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("tsk")> _
        Public Tasks() As ShellFunctionalAreaTaskInfo

        ''' <summary>
        ''' No DefaultValue is given, so the area ID is always written. Name and the image keys are
        ''' dropped when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ImageKey As String

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SmallImageKey As String

        ''' <summary>
        ''' Both flags are written only when True and default to False when absent.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public AppendSeparator As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public IsCustomizable As Boolean = False

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellFeatureSearchResult

        ''' <summary>
        ''' These descriptive members are child elements. The identifiers further down are
        ''' attributes, so one result mixes both forms.
        ''' </summary>
        Public Description As String

        Public ImageKey As String

        Public Folder As String

        Public FunctionalArea As String

        ''' <summary>
        ''' A Single with no default, so the score is always written, even when it is zero.
        ''' </summary>
        Public KeyWordMatchScore As Single

        Public KeyWordMatched As String

        ''' <summary>
        ''' TaskID, PageID and DataListID are separate Guid attributes on the same result. All three
        ''' are always written, whatever their values.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public TaskID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public PageID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DataListID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

        ''' <summary>
        ''' The context record type and default search list IDs are likewise always written as
        ''' attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ContextRecordTypeID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DefaultSearchListID As System.Guid

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellFeatureSearchReply

        ''' <summary>
        ''' The search text as an element; a Nothing value is omitted.
        ''' </summary>
        Public KeywordSearchText As String

        ''' <summary>
        ''' No XmlArrayItem is given, so each entry is written as a &lt;ShellFeatureSearchResult&gt;
        ''' element inside &lt;Results&gt;.
        ''' </summary>
        Public Results() As ShellFeatureSearchResult

        ''' <summary>
        ''' Each ignored word is written as a &lt;string&gt; element inside &lt;IgnoredWords&gt;.
        ''' </summary>
        Public IgnoredWords() As String

        Public SearchContext As String

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class _WSDLInclude

        ''' <summary>
        ''' Declares one field of each of these types, so building the serializer mapping for this
        ''' class also builds mappings for all of them. Removing a field drops that type from this
        ''' class's mapping. The field names are used as element names and must stay as they are.
        ''' </summary>
        Public _r As RelationshipOperationBase
        Public _f As FieldBaseType
        Public _d As DataForms.DataFormItemArrayValue
        Public _dc As DuplicateRecordCheckType
        Public _dto As DateTimeOffsetValue
        Public _ts As TimeSpanValue
        Public _wpb As WebPartBase
        Public _sc As SettingCondition

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class GetInstalledProductListReply

        ''' <summary>
        ''' Each Guid in the list is written as an &lt;ip&gt; element. Guid is a value type, so no
        ''' entry can be nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ip", IsNullable:=False)> _
        Public InstalledProductList() As Guid

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class AllProductsExpiredReply

        ''' <summary>
        ''' Written only when True. A reply without the attribute reads back as False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public AllExpired As Boolean = False

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class PasswordExpirationInfo

        ''' <summary>
        ''' DaysThreshold and PromptUser have no default, so both are always written as elements.
        ''' </summary>
        Public DaysThreshold As System.Int32

        Public PromptUser As System.Boolean

        ''' <summary>
        ''' An element, not an attribute, but the DefaultValue still applies: it is left out when
        ''' False.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public PasswordNeverExpires As Boolean = False

        ''' <summary>
        ''' Omitted when Nothing.
        ''' </summary>
        Public PromptMessage As System.String

        ''' <summary>
        ''' With IsNullable set, a Nullable without a value is written as an element marked xsi:nil
        ''' instead of being dropped. This is true of all three nullable members here, so a reader
        ''' can tell "no value" apart from a missing element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public DaysUntilPasswordExpires As System.Nullable(Of System.Int32)

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public PasswordExpirationDate As System.Nullable(Of System.DateTime)

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public PasswordLastChanged As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' An Integer with no default, so it is written even when it is zero.
        ''' </summary>
        Public MaxPasswordAgeInDays As Integer

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class HostingSettings

        ''' <summary>
        ''' Both IDs are always written as attributes.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DatabaseID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SiteInfoID As System.Guid

        ''' <summary>
        ''' Omitted when empty; an absent attribute reads back as "".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public LinkURL As String = ""

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellSettingsGetReply

        ''' <summary>
        ''' Wraps the per-user shell settings; Nothing produces no &lt;Settings&gt; element.
        ''' </summary>
        Public Settings As ShellSettings

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellSettings

        ''' <summary>
        ''' The recent search history is a single nested element.
        ''' </summary>
        Public RecentSearchHistory As SearchHistory

        ''' <summary>
        ''' Neither settings array names its items, so entries are written as
        ''' &lt;ShellPageSettings&gt; and &lt;ShellFunctionalAreaSettings&gt; elements.
        ''' </summary>
        Public PageSettings() As ShellPageSettings

        Public FunctionalAreaSettings() As ShellFunctionalAreaSettings

        ''' <summary>
        ''' True by default, so the attribute appears only when the bar is turned off. The same
        ''' holds for StatusBar, ExplorerBar, FavoritesBar and SearchBar.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public MenuBar As Boolean = True

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public StatusBar As Boolean = True

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public ExplorerBar As Boolean = True

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public FavoritesBar As Boolean = True

        ''' <summary>
        ''' False by default, so HistoryBar, ShowToolbarText and Maximized appear only when set to
        ''' True. Swapping a default here changes how every stored settings document without the
        ''' attribute is read.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public HistoryBar As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public ShowToolbarText As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
        Public Maximized As Boolean = False

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public SearchBar As Boolean = True

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class SearchHistory

        ''' <summary>
        ''' Each history entry is written as a &lt;string&gt; element inside &lt;Items&gt;.
        ''' </summary>
        Public Items() As String

        ''' <summary>
        ''' The enum value is always written, since it has no default.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public SearchType As ShellFindType

        ''' <summary>
        ''' Always written as an attribute, whatever its value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public QuickFindTaskID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellPageSettings

        ''' <summary>
        ''' Both arrays use the item name &lt;s&gt;. They sit inside different wrappers,
        ''' &lt;ActionGroupSettings&gt; and &lt;SectionSettings&gt;, so the entries do not collide.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("s")> _
        Public ActionGroupSettings() As ShellPageActionGroupSettings

        <System.Xml.Serialization.XmlArrayItemAttribute("s")> _
        Public SectionSettings() As ShellPageSectionSettings

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellPageActionGroupSettings

        ''' <summary>
        ''' A three-state value: True, False, or no value, which is written as an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Collapsed As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' The page, group, section and data list settings classes each key their entry by a Guid
        ''' ID attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellPageSectionSettings

        ''' <summary>
        ''' The nested data list settings for this section, if any.
        ''' </summary>
        Public DataListSettings As ShellPageSectionDataListSettings

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellPageSectionDataListSettings

        ''' <summary>
        ''' Column entries, each written as an &lt;s&gt; element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("s")> _
        Public ColumnSettings() As ShellPageSectionDataListColumnSettings

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellPageSectionDataListColumnSettings

        ''' <summary>
        ''' Unlike the other settings identifiers, the column is keyed by a string attribute rather
        ''' than a Guid.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public FieldID As String

        ''' <summary>
        ''' A width of 0 is the default and is not written. A column without the attribute reads
        ''' back as width 0.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute(0)> _
        Public Width As Integer = 0

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellFunctionalAreaSettings

        ''' <summary>
        ''' Functional area group settings, each written as &lt;s&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("s")> _
        Public ActionGroupSettings() As ShellFunctionalAreaActionGroupSettings

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellFunctionalAreaActionGroupSettings

        ''' <summary>
        ''' Nullable like the page group's flag: no value is written as xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Collapsed As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' These groups are keyed by Name rather than by a Guid, so renaming a group detaches its
        ''' stored setting.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserHomePage

        ''' <summary>
        ''' The element name in the XML selects the concrete type:
        ''' &lt;UserFavoriteFunctionalArea&gt; or &lt;UserFavoritePage&gt;. Only those two subtypes
        ''' are mapped here; storing any other UserFavorite subtype has no element name to use and
        ''' fails serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("UserFavoriteFunctionalArea", GetType(UserFavoriteFunctionalArea)), _
         System.Xml.Serialization.XmlElementAttribute("UserFavoritePage", GetType(UserFavoritePage))> _
        Public Item As UserFavorite

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoriteFunctionalArea
        Inherits UserFavorite

        ''' <summary>
        ''' Always written, since it has no default.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public FunctionalAreaID As System.Guid

        ''' <summary>
        ''' Omitted when empty and restored to "" when absent.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), _
         System.ComponentModel.DefaultValueAttribute("")> _
        Public Folder As String = ""

    End Class

    ''' <summary>
    ''' The XmlInclude list tells the serializer about each subtype, so a member typed as
    ''' UserFavorite can carry any of these six types, marked with xsi:type. A new subtype needs its
    ''' own XmlInclude here, or serializing it through a UserFavorite member fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoritePage)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteReport)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteTask)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteFunctionalArea)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteAdhocQuery)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoriteSmartQueryInstance))> _
    Public MustInherit Class UserFavorite

        ''' <summary>
        ''' Name is omitted when Nothing. ImageKey and RecordType are omitted when empty and read
        ''' back as "".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Name As String

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public ImageKey As String = ""

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public RecordType As String = ""

        ''' <summary>
        ''' An explicit public parameterless constructor for the base. The XML serializer needs one
        ''' on the concrete types it creates.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoriteReport
        Inherits UserFavorite

        ''' <summary>
        ''' Report parameters, each written as a &lt;ParameterValueDescriptor&gt; item.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ParameterValueDescriptor")> _
        Public ParameterValues() As ParameterValueDescriptor

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public ReportID As System.Guid

        ''' <summary>
        ''' These two flags have no DefaultValue, so they are always written, even when False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DisplayPromptArea As Boolean

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public DisplayDocumentMap As Boolean

        ''' <summary>
        ''' Defaults to True, so the attribute is written only when the toolbar is hidden.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public DisplayToolbar As Boolean = True

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoriteAdhocQuery
        Inherits UserFavorite

        ''' <summary>
        ''' UserFavoriteAdhocQuery and UserFavoriteSmartQueryInstance share the same QueryID
        ''' attribute. Only the xsi:type on the element distinguishes them.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public QueryID As System.Guid

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoriteSmartQueryInstance
        Inherits UserFavorite

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public QueryID As System.Guid

    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoriteTask
        Inherits UserFavorite

        ''' <summary>
        ''' The task this favorite opens, always written as an attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public TaskID As System.Guid

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoritePage
        Inherits UserFavorite

        ''' <summary>
        ''' The page is identified by a Guid, and its context record by a string that is omitted
        ''' when empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public PageID As System.Guid

        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
        Public ContextRecordID As String = ""

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserHomePageGetReply

        ''' <summary>
        ''' A single home page entry, which in turn holds one favorite through UserHomePage.Item.
        ''' </summary>
        Public UserHomePage As UserHomePage

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class UserFavoritesGetReply

        ''' <summary>
        ''' Each favorite is written as an &lt;f&gt; element carrying xsi:type to name its concrete
        ''' UserFavorite subtype. IsNullable False means null entries get no nil item.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=False)> _
        Public Favorites() As UserFavorite

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class ShellGetNavigationReply

        ''' <summary>
        ''' The same area type as ShellGetAllTasksReply, but with items named &lt;fa&gt; here.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("fa")> _
        Public Areas() As ShellFunctionalAreaInfo

        ''' <summary>
        ''' True by default, so the attribute is written only when it is False. A reply without it
        ''' reads back as True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(True)> _
        Public DisplayFavoritesOnDefaultHomePage As Boolean = True

    End Class


End Namespace
