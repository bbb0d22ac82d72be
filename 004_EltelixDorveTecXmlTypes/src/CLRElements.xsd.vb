''' <summary>
''' StartBusinessProcessAction is read and written as the StartBusinessProcess root element in
''' the bb_dorvetec_commontypes namespace. The Guid fields are XML attributes, and the other fields
''' are child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("StartBusinessProcess", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class StartBusinessProcessAction
    ''' <summary>
    ''' Optional child element; when it is Nothing the ContextType property below reports None
    ''' instead of failing on a null reference.
    ''' </summary>
    Public ActionContext As ActionContext

    ''' <summary>
    ''' Optional child element; when it is Nothing the PostActionEventType property reports None.
    ''' </summary>
    Public PostActionEvent As PostActionEvent

    ''' <summary>
    ''' Serialized as a FormDefaultValues wrapper element holding one DefaultValue element per array
    ''' entry; Nothing leaves the wrapper out and an empty array writes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DefaultValue", IsNullable:=False)>
    Public FormDefaultValues() As FormFieldDefaultValueType

    ''' <summary>
    ''' Guid is a value type, so this field is never Nothing; if the attribute is absent from the
    ''' XML it keeps the default the constructor leaves it with.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public BusinessProcessID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public StatusPageID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public StatusTabID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public PreprocessEditFormID As System.Guid

    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor to create instances while reading
    ''' XML.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Read-only, so XmlSerializer does not write it; it gives callers the context kind without a
    ''' null check, for example None when no ActionContext element was read.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property

    ''' <summary>
    ''' Same null guard as ContextType, applied to PostActionEvent: a missing element yields None,
    ''' otherwise the event's own EventType is passed through.
    ''' </summary>
    Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
        Get
            If Me.PostActionEvent Is Nothing Then
                Return PostActionEvent.PostActionEventType.None
            End If
            Return Me.PostActionEvent.EventType
        End Get
    End Property

End Class

''' <summary>
''' Page-navigation descriptor read and written as the ShowPage root element; GoToPageEvent also
''' embeds it as its SpecificPage choice. PageID, TabID and SectionID are attributes; the two
''' contexts are child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("ShowPage", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class ShowPageActionDescriptor
    Public ActionContext As ActionContext

    ''' <summary>
    ''' A second context of the same type, serialized as its own element; ContextType below looks
    ''' only at ActionContext, never at this field.
    ''' </summary>
    Public SectionRecordContext As ActionContext

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public PageID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public TabID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public SectionID As System.Guid

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reports None when ActionContext is Nothing, otherwise that context's own ContextType;
    ''' SectionRecordContext plays no part.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property
End Class

''' <summary>
''' This class stores descriptors that are used show a data form.
''' The show data form descriptor
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarShowDataForm))>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("ShowDataForm", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class ShowDataFormActionDescriptor
    ''' <summary>
    ''' The XmlInclude for CalendarShowDataForm on this class lets the serializer write and read
    ''' that type where a ShowDataFormActionDescriptor is expected, marking it with an xsi:type
    ''' attribute.
    ''' </summary>
    Public ActionContext As ActionContext

    Public PostActionEvent As PostActionEvent

    <System.Xml.Serialization.XmlArrayItemAttribute("DefaultValue", IsNullable:=False)>
    Public FormDefaultValues() As FormFieldDefaultValueType

    ''' <summary>
    ''' Identifies the data form to show; written as an attribute, not as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public DataFormID As System.Guid

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns None for a missing ActionContext so callers can switch on the result without a null
    ''' test.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property

    ''' <summary>
    ''' Returns None for a missing PostActionEvent, otherwise that event's EventType.
    ''' </summary>
    Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
        Get
            If Me.PostActionEvent Is Nothing Then
                Return PostActionEvent.PostActionEventType.None
            End If
            Return Me.PostActionEvent.EventType
        End Get
    End Property
End Class

''' <summary>
''' Add-form descriptor read and written as the ShowAddDataForm root; its members and null-guarded
''' properties mirror ShowDataFormActionDescriptor, and the XmlInclude lets CalendarShowAddDataForm
''' instances travel where this type is expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarShowAddDataForm))>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("ShowAddDataForm", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class ShowAddDataFormActionDescriptor
    Public ActionContext As ActionContext

    Public PostActionEvent As PostActionEvent

    <System.Xml.Serialization.XmlArrayItemAttribute("DefaultValue", IsNullable:=False)>
    Public FormDefaultValues() As FormFieldDefaultValueType

    ''' <summary>
    ''' Attribute naming the add form to open.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public DataFormID As System.Guid

    Public Sub New()
    End Sub

    ''' <summary>
    ''' None when ActionContext is Nothing, otherwise the context's own value.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property

    ''' <summary>
    ''' None when PostActionEvent is Nothing, otherwise the event's EventType.
    ''' </summary>
    Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
        Get
            If Me.PostActionEvent Is Nothing Then
                Return PostActionEvent.PostActionEventType.None
            End If
            Return Me.PostActionEvent.EventType
        End Get
    End Property
End Class

''' <summary>
''' Record-operation descriptor read and written as the ExecuteRecordOperation root; unlike most of
''' the other descriptors it sets a non-zero default in its constructor, for ShowPrompt.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("ExecuteRecordOperation", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class ExecuteRecordOperationActionDescriptor
    Public ActionContext As ActionContext

    ''' <summary>
    ''' Written as a ParameterValues wrapper with one ParameterValue element per entry.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("ParameterValue", IsNullable:=False)>
    Public ParameterValues() As ParameterValueDescriptor

    Public PostActionEvent As PostActionEvent

    ''' <summary>
    ''' No XmlAttribute, so it is written as a child element rather than an attribute.
    ''' </summary>
    Public AllowsMultiSelect As RecordOperationMultiSelectOption

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public RecordOperationID As System.Guid

    ''' <summary>
    ''' With DefaultValue(True), XmlSerializer omits the attribute when the value is True and writes
    ''' it only for False; because the constructor also sets True, a document without the attribute
    ''' reads back as True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(True)>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public ShowPrompt As Boolean

    ''' <summary>
    ''' None when ActionContext is Nothing; otherwise delegates to the context.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property

    ''' <summary>
    ''' None when PostActionEvent is Nothing; otherwise delegates to the event.
    ''' </summary>
    Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
        Get
            If Me.PostActionEvent Is Nothing Then
                Return PostActionEvent.PostActionEventType.None
            End If
            Return Me.PostActionEvent.EventType
        End Get
    End Property

    Public Sub New()
        ' Must match the DefaultValue(True) above; without this line a missing attribute would
        ' read back as False even though True values are never written.
        Me.ShowPrompt = True
    End Sub

End Class

''' <summary>
''' Descriptor read and written as the ExecuteCLRAction root; ComponentIdentifier and
''' ScriptIdentifier are child elements, and ActionNavigatesToPage is the only attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("ExecuteCLRAction", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class ExecuteCLRActionDescriptor
    Public ComponentIdentifier As ComponentIdentifier

    Public ScriptIdentifier As ScriptIdentifier

    Public ActionContext As ActionContext

    Public PostActionEvent As PostActionEvent

    ''' <summary>
    ''' DefaultValue(False) means the attribute is written only when True; the constructor's False
    ''' keeps a missing attribute reading back as False.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False)>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public ActionNavigatesToPage As Boolean

    ''' <summary>
    ''' Same null guard as the other descriptors: a missing ActionContext gives None.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property

    ''' <summary>
    ''' A missing PostActionEvent gives None; otherwise the event's type is returned.
    ''' </summary>
    Public ReadOnly Property PostActionEventType() As PostActionEvent.PostActionEventType
        Get
            If Me.PostActionEvent Is Nothing Then
                Return PostActionEvent.PostActionEventType.None
            End If
            Return Me.PostActionEvent.EventType
        End Get
    End Property

    Public Sub New()
        Me.ActionNavigatesToPage = False
    End Sub

End Class

''' <summary>
''' Descriptor read and written as the ExecuteCustomSectionMethod root; it carries only a context
''' and the name of the method to run.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("ExecuteCustomSectionMethod", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class ExecuteCustomSectionMethodDescriptor
    Public ActionContext As ActionContext

    ''' <summary>
    ''' String attribute; it is Nothing when the attribute is absent, and nothing in this class
    ''' checks that it is set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Method As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' None when ActionContext is Nothing, otherwise the context's own value.
    ''' </summary>
    Public ReadOnly Property ContextType() As ActionContext.ActionContextType
        Get
            If Me.ActionContext Is Nothing Then
                Return ActionContext.ActionContextType.None
            End If
            Return Me.ActionContext.ContextType
        End Get
    End Property
End Class

''' <summary>
''' Describes where to go after an action: exactly one of four choice elements is held in Item, and
''' PageType turns that runtime type into an enum value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class GoToPageEvent
    ''' <summary>
    ''' The XmlElement list maps each element name to a type: on read, the element name picks the
    ''' type created; on write, the runtime type of Item picks the element name. A value of any type
    ''' outside this list cannot be serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FunctionalArea", GetType(GoToFunctionalAreaPage))>
    <System.Xml.Serialization.XmlElementAttribute("PreviousPage", GetType(GoToPreviousPage))>
    <System.Xml.Serialization.XmlElementAttribute("SpecificPage", GetType(ShowPageActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("Home", GetType(GoToHomePage))>
    Public Item As Object

    ''' <summary>
    ''' Written only when True because of DefaultValue(False); the constructor's False matches that
    ''' default on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    <System.ComponentModel.DefaultValueAttribute(False)>
    Public RefreshShellNavigation As Boolean

    ''' <summary>
    ''' Enum for callers only; the serializer chooses the element from Item's type, not from this
    ''' enum.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
    Public Enum GoToPageEventType
        FunctionalArea
        Home
        PreviousPage
        SpecificPage
    End Enum

    ''' <summary>
    ''' Tests Item's type in a fixed order and returns the first match; for example a
    ''' ShowPageActionDescriptor gives SpecificPage. If Item is Nothing or holds an unlisted type,
    ''' none of the tests succeeds and the result is FunctionalArea.
    ''' </summary>
    Public ReadOnly Property PageType() As GoToPageEventType
        Get
            If TypeOf (Me.Item) Is GoToFunctionalAreaPage Then
                Return GoToPageEventType.FunctionalArea
            End If

            If TypeOf (Me.Item) Is GoToHomePage Then
                Return GoToPageEventType.Home
            End If

            If TypeOf (Me.Item) Is GoToPreviousPage Then
                Return GoToPageEventType.PreviousPage
            End If

            If TypeOf (Me.Item) Is ShowPageActionDescriptor Then
                Return GoToPageEventType.SpecificPage
            End If

            'Default Behaviour
            Return GoToPageEventType.FunctionalArea
        End Get
    End Property

    Public Sub New()
        RefreshShellNavigation = False
    End Sub

End Class

''' <summary>
''' Search list settings; the XmlInclude entries let FormFieldSearchListDescriptor and
''' SimpleListSearchListDescriptor instances be written and read where a SearchListDescriptor is
''' expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(FormFieldSearchListDescriptor))>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(SimpleListSearchListDescriptor))>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class SearchListDescriptor
    ''' <summary>
    ''' Each FormFieldOverride is written under a FormFieldOverrides wrapper using the item type's
    ''' own element name, because no item name is given.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
    Public FormFieldOverrides() As FormFieldOverride

    ''' <summary>
    ''' Written as an AddDataForms wrapper holding AddDataForm elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("AddDataForm", IsNullable:=False)>
    Public AddDataForms() As ListAddDataForm

    Public QuerySearchOptions As QuerySearchOptions

    ''' <summary>
    ''' Child element, since it has no XmlAttribute.
    ''' </summary>
    Public SecurityContext As SecurityContextType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public SearchListID As System.Guid

    Public Sub New()
    End Sub

    'Creates a SearchListDescriptor from xml
    Public Shared Function CreateFromXML(ByVal xml As String) As SearchListDescriptor
        ' Parsing is delegated to the shared generic helper in Common, called with this type as
        ' the target.
        Return Common.CreateFromXML(Of SearchListDescriptor)(xml)
    End Function
End Class

''' <summary>
''' Query-browse descriptor read and written as the BrowseQueryResults root; all four members are
''' attributes, and the constructor sets QueryType before any XML is read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("BrowseQueryResults", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class BrowseQueryResultsDescriptor
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public PageID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public TabID As System.Guid

    ''' <summary>
    ''' The DefaultValue(0) marks which value the serializer omits on write; on read, a missing
    ''' attribute leaves whatever the constructor assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    <System.ComponentModel.DefaultValueAttribute(0)>
    Public QueryType As QueryType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public QueryID As System.Guid

    Public Shared Function CreateFromXML(ByVal xml As String) As BrowseQueryResultsDescriptor
        ' Delegates to the shared generic parser with this class as the target type.
        Return Common.CreateFromXML(Of BrowseQueryResultsDescriptor)(xml)
    End Function

    'Description:  Constructor for BrowseQueryResultsDescriptor
    Public Sub New()
        ' Runs before deserialization fills fields, so any document without a QueryType attribute
        ' yields AdhocQuery.
        Me.QueryType = QueryType.AdhocQuery
    End Sub
End Class

''' <summary>
''' Descriptor read and written as the RunBusinessProcess root; it holds only Guid attributes, none
''' of which are checked here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
<System.Xml.Serialization.XmlRootAttribute("RunBusinessProcess", [Namespace]:="bb_dorvetec_commontypes", IsNullable:=False)>
Public Class RunBusinessProcessDescriptor
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public BusinessProcessParameterSetID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public PageID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public TabID As System.Guid

    Public Shared Function CreateFromXML(ByVal xml As String) As RunBusinessProcessDescriptor
        ' Delegates to the shared generic parser with this class as the target type.
        Return Common.CreateFromXML(Of RunBusinessProcessDescriptor)(xml)
    End Function

    ''' <summary>
    ''' Constructor for a RunBusinessProcess descriptor.
    ''' </summary>
    Public Sub New()
    End Sub
End Class


''' <summary>
''' Wrapper holding one of two web UI choices in Item, with UIType as a typed view of which one is
''' present.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class WebUI
    ''' <summary>
    ''' The element name DefaultWebUI or ExternalResource decides which type is created on read; on
    ''' write, Item's runtime type decides the element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DefaultWebUI", GetType(DefaultWebUI))>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource", GetType(ExternalResourceWebUI))>
    Public Item As Object

    Public Sub New()
    End Sub

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
    Public Enum WebUIType
        DefaultUI
        ExternalResource
    End Enum

    ''' <summary>
    ''' Only an ExternalResourceWebUI gives ExternalResource; a DefaultWebUI, a Nothing Item or any
    ''' other value all give DefaultUI.
    ''' </summary>
    Public ReadOnly Property UIType() As WebUIType
        Get
            If TypeOf (Me.Item) Is ExternalResourceWebUI Then
                Return WebUIType.ExternalResource
            End If
            Return WebUIType.DefaultUI
        End Get
    End Property
End Class

''' <summary>
''' A UI action: shared attributes such as captions and availability, plus at most one specialised
''' descriptor in Item. DescriptorType classifies Item, typed properties expose it, and Validate
''' enforces the rule tying IsCancelable to the Generic kind.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class UIActionDescriptor
    ''' <summary>
    ''' Twelve element names, each mapped to its own descriptor type; a document picks at most one,
    ''' and an action with none of them leaves Item as Nothing, which DescriptorType treats as
    ''' Generic.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ShowEditExportDefinitionForm", GetType(ShowEditExportDefinitionFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowEditQueryForm", GetType(ShowEditQueryFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowWebPage", GetType(ShowWebPageUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowDataForm", GetType(ShowDataFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowPage", GetType(ShowPageUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("Timer", GetType(TimerUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowSearch", GetType(ShowSearchFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowAddQueryForm", GetType(ShowAddQueryFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowAddForm", GetType(ShowAddFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowAddExportDefinitionForm", GetType(ShowAddExportDefinitionFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowReportForm", GetType(ShowReportFormUIActionDescriptor))>
    <System.Xml.Serialization.XmlElementAttribute("ShowCustomForm", GetType(ShowCustomFormUIActionDescriptor))>
    Public Item As Object

    ''' <summary>
    ''' String attribute identifying the action; nothing here checks that it is present or unique.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public ActionID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Caption As String

    ''' <summary>
    ''' With DefaultValue("") the attribute is omitted when empty, and the constructor's "" makes a
    ''' missing attribute read back as an empty string rather than Nothing.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("")>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public CaptionResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Description As String

    ''' <summary>
    ''' Same omit-when-empty behaviour as CaptionResourceKey, backed by the same constructor
    ''' default.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("")>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public DescriptionResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public ImageKey As String

    ''' <summary>
    ''' Written only when False; the constructor sets True, so a missing attribute means available.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(True)>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public AvailableToClient As Boolean

    ''' <summary>
    ''' Written only when True; Validate rejects True unless the action is Generic.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    <System.ComponentModel.DefaultValueAttribute(False)>
    Public IsCancelable As Boolean

    ''' <summary>
    ''' One member per Item type plus Generic, which covers both an empty Item and an unrecognised
    ''' one.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
    Public Enum UIActionDescriptorType
        Generic
        ShowAddForm
        ShowDataForm
        ShowSearchForm
        ShowCustomForm
        ShowAddQueryForm
        ShowEditQueryForm
        Timer
        ShowPage
        ShowAddExportDefinitionForm
        ShowEditExportDefinitionForm
        ShowReportForm
        ShowWebPage
    End Enum

    ''' <summary>
    ''' Checks for Nothing first, then tests each known type in turn and returns the first match;
    ''' for example a TimerUIActionDescriptor gives Timer, and an object of any unlisted type falls
    ''' through to Generic.
    ''' </summary>
    Public ReadOnly Property DescriptorType() As UIActionDescriptorType
        Get
            If Me.Item Is Nothing Then
                Return UIActionDescriptorType.Generic
            End If

            If TypeOf (Me.Item) Is ShowAddFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowAddForm
            End If
            If TypeOf (Me.Item) Is ShowDataFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowDataForm
            End If
            If TypeOf (Me.Item) Is ShowSearchFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowSearchForm
            End If
            If TypeOf (Me.Item) Is ShowCustomFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowCustomForm
            End If
            If TypeOf (Me.Item) Is ShowAddQueryFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowAddQueryForm
            End If
            If TypeOf (Me.Item) Is ShowEditQueryFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowEditQueryForm
            End If
            If TypeOf (Me.Item) Is TimerUIActionDescriptor Then
                Return UIActionDescriptorType.Timer
            End If
            If TypeOf (Me.Item) Is ShowPageUIActionDescriptor Then
                Return UIActionDescriptorType.ShowPage
            End If
            If TypeOf (Me.Item) Is ShowAddExportDefinitionFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowAddExportDefinitionForm
            End If
            If TypeOf (Me.Item) Is ShowEditExportDefinitionFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowEditExportDefinitionForm
            End If
            If TypeOf (Me.Item) Is ShowReportFormUIActionDescriptor Then
                Return UIActionDescriptorType.ShowReportForm
            End If
            If TypeOf (Me.Item) Is ShowWebPageUIActionDescriptor Then
                Return UIActionDescriptorType.ShowWebPage
            End If

            Return UIActionDescriptorType.Generic
        End Get
    End Property

    ''' <summary>
    ''' This and the typed properties below use TryCast, so each returns Nothing when Item holds a
    ''' different type; check DescriptorType or test the result before using it.
    ''' </summary>
    Public ReadOnly Property ShowAddFormDescriptor() As ShowAddFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowAddFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowDataFormDescriptor() As ShowDataFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowDataFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowSearchFormDescriptor() As ShowSearchFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowSearchFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowCustomFormDescriptor() As ShowCustomFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowCustomFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowAddQueryFormDescriptor() As ShowAddQueryFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowAddQueryFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowEditQueryFormDescriptor() As ShowEditQueryFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowEditQueryFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property TimerDescriptor() As TimerUIActionDescriptor
        Get
            Return TryCast(Me.Item, TimerUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowPageDescriptor() As ShowPageUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowPageUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowAddExportDefinitionFormDescriptor() As ShowAddExportDefinitionFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowAddExportDefinitionFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowEditExportDefinitionFormDescriptor() As ShowEditExportDefinitionFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowEditExportDefinitionFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowReportFormDescriptor() As ShowReportFormUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowReportFormUIActionDescriptor)
        End Get
    End Property

    Public ReadOnly Property ShowWebPageDescriptor() As ShowWebPageUIActionDescriptor
        Get
            Return TryCast(Me.Item, ShowWebPageUIActionDescriptor)
        End Get
    End Property


    ''' <summary>
    ''' Validates the IsCancelable attribute.  If it is set to True, it must be apply to a generic UIAction
    ''' </summary>
    Public Sub Validate()
        ' Example: IsCancelable True with Item a ShowPageUIActionDescriptor makes DescriptorType
        ' ShowPage, so this throws; with Item Nothing the type is Generic and the call returns
        ' without error.
        If Me.IsCancelable Then
            If Me.DescriptorType <> UIActionDescriptorType.Generic Then
                Throw New Exception("The IsCancelable attribute can only be specified for generic UIActions.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Constructor for a descriptor that is used to create a UI Action.
    ''' </summary>
    Public Sub New()
        ' These four assignments mirror the DefaultValue attributes above, so values omitted on
        ' write come back the same when read.
        Me.CaptionResourceKey = ""
        Me.DescriptionResourceKey = ""
        Me.AvailableToClient = True
        Me.IsCancelable = False
    End Sub
End Class

''' <summary>
''' Custom form action whose Item is either a model component or a model factory component; ItemType
''' and the two typed properties read which one is present.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class ShowCustomFormUIActionDescriptor
    ''' <summary>
    ''' The element name ModelFactoryComponent or ModelComponent decides Item's type on read; on
    ''' write, the runtime type decides the element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ModelFactoryComponent", GetType(ModelFactoryComponent))>
    <System.Xml.Serialization.XmlElementAttribute("ModelComponent", GetType(ComponentIdentifier))>
    Public Item As Object

    ''' <summary>
    ''' String attribute; it is Nothing when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public LinkedFieldId As String

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
    Public Enum CustomFormUIActionItemType
        Model
        ModelFactory
    End Enum

    ''' <summary>
    ''' A ComponentIdentifier gives Model and a ModelFactoryComponent gives ModelFactory; an Item
    ''' that is Nothing also gives Model, so use ModelComponent's non-null result to confirm a
    ''' component is actually set.
    ''' </summary>
    Public ReadOnly Property ItemType() As CustomFormUIActionItemType
        Get
            If TypeOf (Me.Item) Is ComponentIdentifier Then
                Return CustomFormUIActionItemType.Model
            End If
            If TypeOf (Me.Item) Is ModelFactoryComponent Then
                Return CustomFormUIActionItemType.ModelFactory
            End If
            Return CustomFormUIActionItemType.Model
        End Get
    End Property

    ''' <summary>
    ''' TryCast yields Nothing unless Item is a ComponentIdentifier.
    ''' </summary>
    Public ReadOnly Property ModelComponent() As ComponentIdentifier
        Get
            Return TryCast(Me.Item, ComponentIdentifier)
        End Get

    End Property

    ''' <summary>
    ''' TryCast yields Nothing unless Item is a ModelFactoryComponent.
    ''' </summary>
    Public ReadOnly Property ModelFactoryComponent() As ModelFactoryComponent
        Get
            Return TryCast(Me.Item, ModelFactoryComponent)
        End Get
    End Property

    Public Sub New()

    End Sub

End Class

''' <summary>
''' Per-field overrides applied to a form; every member is an attribute, and the constructor
''' defaults keep values that are omitted on write unchanged when read back.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class FormFieldOverride
    ''' <summary>
    ''' Names the field being overridden; it has no default and is Nothing when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public FieldID As String

    <System.ComponentModel.DefaultValueAttribute("")>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Caption As String

    ''' <summary>
    ''' Bracketed because ReadOnly is a VB keyword; written only when True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    <System.ComponentModel.DefaultValueAttribute(False)>
    Public [ReadOnly] As Boolean

    <System.ComponentModel.DefaultValueAttribute(False)>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Hidden As Boolean

    ''' <summary>
    ''' Omitted when empty; the constructor's "" makes a missing attribute read back as empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    <System.ComponentModel.DefaultValueAttribute("")>
    Public DefaultValueText As String

    Public Function Clone() As FormFieldOverride
        ' MemberwiseClone copies every field, and because all of them are strings or Booleans the
        ' copy can be changed without affecting the original.
        Return DirectCast(MyBase.MemberwiseClone(), FormFieldOverride)
    End Function

    Public Sub New()
        ' Each assignment matches a DefaultValue attribute above, so values omitted on write
        ' round-trip unchanged.
        Me.Caption = ""
        Me.ReadOnly = False
        Me.Hidden = False
        Me.DefaultValueText = ""
    End Sub
End Class

''' <summary>
''' Condition on a setting, held as one of two element choices in Item; the XmlInclude entries let
''' DoNotApplyFormatCondition and HiddenCondition be written and read where a SettingCondition is
''' expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(DoNotApplyFormatCondition))>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(HiddenCondition))>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class SettingCondition
    ''' <summary>
    ''' ExistsCondition or DoesNotExistCondition as the element name decides Item's type; having
    ''' neither leaves Item as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExistsCondition", GetType(SettingExistsCondition))>
    <System.Xml.Serialization.XmlElementAttribute("DoesNotExistCondition", GetType(SettingDoesNotExistCondition))>
    Public Item As Object

    Public Sub New()
    End Sub

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
    Public Enum SettingConditionType
        None
        DoesNotExistCondition
        ExistsCondition
    End Enum

    ''' <summary>
    ''' Nothing gives None, the two known types map to their members, and any other type also falls
    ''' back to None.
    ''' </summary>
    Public ReadOnly Property ConditionType() As SettingConditionType
        Get
            If Me.Item Is Nothing Then
                Return SettingConditionType.None
            End If

            If TypeOf (Me.Item) Is SettingDoesNotExistCondition Then
                Return SettingConditionType.DoesNotExistCondition
            End If

            If TypeOf (Me.Item) Is SettingExistsCondition Then
                Return SettingConditionType.ExistsCondition
            End If
            Return SettingConditionType.None
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing unless Item is a SettingDoesNotExistCondition.
    ''' </summary>
    Public ReadOnly Property DoesNotExistCondition() As SettingDoesNotExistCondition
        Get
            Return TryCast(Me.Item, SettingDoesNotExistCondition)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing unless Item is a SettingExistsCondition.
    ''' </summary>
    Public ReadOnly Property ExistsCondition() As SettingExistsCondition
        Get
            Return TryCast(Me.Item, SettingExistsCondition)
        End Get
    End Property

End Class

''' <summary>
''' Source of last-updated data, held in Item as either a form field or an OLAP data source; the
''' typed properties are excluded from XML, so only Item is written and read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class DataLastUpdatedSource
    ''' <summary>
    ''' Element name FormField or OlapDataSource selects Item's type on read and is chosen from
    ''' Item's type on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FormField", GetType(FormFieldLastUpdatedSource))>
    <System.Xml.Serialization.XmlElementAttribute("OlapDataSource", GetType(OlapDataSourceLastUpdatedSource))>
    Public Item As Object

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Only an OLAP source is tested; a FormFieldLastUpdatedSource, a Nothing Item or anything else
    ''' all report FormField, so check the FormField property for a real value.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property LastUpdatedSourceType() As DataLastUpdatedSourceType
        Get
            If Me.OlapDataSource IsNot Nothing Then
                Return DataLastUpdatedSourceType.OlapDataSource
            End If

            'Default behaviour
            Return DataLastUpdatedSourceType.FormField
        End Get
    End Property

    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property OlapDataSource() As OlapDataSourceLastUpdatedSource
        Get
            ' TryCast returns Nothing unless Item is an OlapDataSourceLastUpdatedSource;
            ' LastUpdatedSourceType relies on that.
            Return TryCast(Me.Item, OlapDataSourceLastUpdatedSource)
        End Get
    End Property

    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property FormField() As FormFieldLastUpdatedSource
        Get
            ' Returns Nothing unless Item is a FormFieldLastUpdatedSource.
            Return TryCast(Me.Item, FormFieldLastUpdatedSource)
        End Get
    End Property
End Class

''' <summary>
''' Stored procedure details for a catalog item: the procedure's SQL as an element, plus its name
''' and schema as attributes. The shared Validate decides whether a schema may be given for a
''' catalog type, and the XmlInclude covers SPUpdateDataForm.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>
<System.SerializableAttribute()>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(SPUpdateDataForm))>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")>
Public Class SPCatalogImplementation
    ''' <summary>
    ''' Child element, not an attribute, since it has no XmlAttribute.
    ''' </summary>
    Public CreateProcedureSQL As String

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public SPName As String

    ''' <summary>
    ''' Validate rejects a non-empty value here except for the DataListSpec and
    ''' ViewDataFormTemplateSpec catalog types.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public SPSchema As String

    Public Sub New()
    End Sub

    'This function is used to validate the stored procedure schema value for the BrowseList and ViewDataForm
    'spec types
    Public Shared Sub Validate(ByVal specSP As SPCatalogImplementation, ByVal catalogType As CatalogItemType)
        ' Throws only when all of these hold: specSP is set, the type is neither allowed spec, and
        ' SPSchema is non-empty. Example: SPSchema "s" with a DataListSpec passes, the same value
        ' with any other catalog type throws, and a Nothing or empty SPSchema always passes.
        If specSP IsNot Nothing AndAlso _
                (Not (catalogType = CatalogItemType.DataListSpec _
                Or catalogType = CatalogItemType.ViewDataFormTemplateSpec) _
                And Not String.IsNullOrEmpty(specSP.SPSchema)) Then
            Throw New Exception("The SPSchema element is only valid for the datalist and view form template spec types")
        End If
    End Sub
End Class
