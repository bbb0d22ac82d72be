' Defines the XmlSerializer object model for an AlterExistingPages document, a list of per-page
' alterations. Each AlterPage block picks a page by PageID and can change its summary section,
' page action groups and tabs, and add page expression forms. Reading the root builds a tree from
' AlterExistingPagesDescriptor down through tab, section and action descriptors, and writing walks
' the same tree back to XML. Polymorphic slots are typed Object and take their concrete class from
' the element name. Optional attributes get their defaults from field initializers or
' constructors, and DefaultValueAttribute keeps unchanged values out of the output.
' AlterActionsDescriptor is reused by each section kind and by action groups, which can nest
' inside one another.
Imports System

'''<summary>
'''  Serializes an alter command 
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlRootAttribute("AlterExistingPages", [Namespace]:="bb_dorvetec_pagedefinition", IsNullable:=False), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterExistingPagesDescriptor

    ''' <summary>
    ''' Written as an AlterPages wrapper element holding one AlterPage element per entry. Nothing
    ''' entries are skipped rather than written as nil, and a Nothing array writes no wrapper at
    ''' all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("AlterPage", IsNullable:=False)> _
    Public AlterPages() As AlterPageDescriptor

End Class

'''<summary>
'''  Represents an AlterPage Block
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterPageDescriptor

    ''' <summary>
    ''' With no serialization attribute this becomes a child element named after the field. Leaving
    ''' it Nothing omits the element, and reading a document without it leaves the field Nothing.
    ''' </summary>
    Public AlterPageSummarySection As AlterPageSummarySectionDescriptor

    ''' <summary>
    ''' Wrapped array: an AlterPageActionGroups element containing AlterPageActionGroup items, each
    ''' keyed by PageActionGroupID and carrying its own AlterActions block.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("AlterPageActionGroup", IsNullable:=False)> _
    Public AlterPageActionGroups() As AlterPageActionGroupDescriptor
     ''' <summary>
     ''' Unlike the arrays around it, this is a single child element. The repetition lives inside
     ''' AlterTabsDescriptor as unwrapped AlterTab and AddTab lists.
     ''' </summary>
     Public AlterTabs As AlterTabsDescriptor
     
    ''' <summary>
    ''' Items are named AlterOrAddPageActionGroup inside an AlterOrAddPageActionGroups wrapper, and
    ''' Nothing entries are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("AlterOrAddPageActionGroup", IsNullable:=False)> _
    Public AlterOrAddPageActionGroups() As AlterOrAddPageActionGroupDescriptor

    ''' <summary>
    ''' No item name is given, so each entry's element name comes from the XML name of the
    ''' PageExpressionForm type, inside an AddPageExpressionForms wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
Public AddPageExpressionForms() As PageExpressionForm


    ''' <summary>
    ''' Guid is a value type and has no matching Specified flag, so the PageID attribute is written
    ''' on every serialization, whether or not it was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PageID As System.Guid


End Class

'''<summary>
'''  Summary Section Descriptors
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterPageSummarySectionDescriptor

    ''' <summary>
    ''' Choice array where each child element's name picks the class to create; for example, an
    ''' AlterReportSection element becomes an AlterReportSectionDescriptor. Because all kinds share
    ''' one array, the document order of mixed section kinds survives a round trip. Assigning an
    ''' object of a type not listed here makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AlterCustomComponentSection", GetType(AlterCustomComponentSectionDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("AlterDashboardSection", GetType(AlterDashboardSectionDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("AlterDataListSection", GetType(AlterDataListSectionDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("AlterDataFormSection", GetType(AlterDataFormSectionDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("AlterReportSection", GetType(AlterReportSectionDescriptor))> _
    Public Items() As Object

End Class

'''<summary>
''' AlterCustomComponentSectionDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterCustomComponentSectionDescriptor

    ''' <summary>
    ''' Child element, where Nothing means no action changes for this section. The fields below are
    ''' written as attributes on the AlterCustomComponentSection element itself.
    ''' </summary>
    Public AlterActions As AlterActionsDescriptor

    ''' <summary>
    ''' SectionID is always written. AssemblyName and ClassName are plain strings, and XmlSerializer
    ''' writes them only when they are non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SectionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AssemblyName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ClassName As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterActionsDescriptor

    ''' <summary>
    ''' This is the only wrapped list in this type: AlterActionGroup items inside an
    ''' AlterActionGroups element. Each item holds another AlterActionsDescriptor, so action groups
    ''' can be altered to any depth.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("AlterActionGroup", IsNullable:=False)> _
    Public AlterActionGroups() As AlterActionGroupDescriptor

    ''' <summary>
    ''' This list and the Remove* lists below use XmlElementAttribute on arrays, so their entries
    ''' appear as repeated sibling elements with no wrapper. Each kind has its own array, so writing
    ''' groups the entries by kind in the order the fields are declared, and interleaved input comes
    ''' back regrouped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AddAction")> _
    Public AddAction() As AddActionDescriptor

    ''' <summary>
    ''' Each Remove* descriptor carries an ActionID. All of them except RemoveActionGroupAction and
    ''' RemoveCLRAction also carry a second Guid for the item the action refers to.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RemoveActionGroupAction")> _
    Public RemoveActionGroupAction() As RemoveActionGroupActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveCLRAction")> _
    Public RemoveCLRAction() As RemoveCLRActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveRecordOperationAction")> _
    Public RemoveRecordOperationAction() As RemoveRecordOperationActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveAddDataFormAction")> _
    Public RemoveAddDataFormAction() As RemoveAddDataFormActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveShowDataFormAction")> _
    Public RemoveShowDataFormAction() As RemoveShowDataFormActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveShowPageAction")> _
    Public RemoveShowPageAction() As RemoveShowPageActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveShowReportAction")> _
    Public RemoveShowReportAction() As RemoveShowReportActionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("RemoveStartBusinessProcessAction")> _
    Public RemoveStartBusinessProcessAction() As RemoveStartBusinessProcessActionDescriptor

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterActionGroupDescriptor

    ''' <summary>
    ''' Recursive link: this group's own AlterActions can contain further AlterActionGroup entries,
    ''' each with its own AlterActions.
    ''' </summary>
    Public AlterActions As AlterActionsDescriptor

    ''' <summary>
    ''' Written as the ActionID attribute on the AlterActionGroup element, and always present in the
    ''' output.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AddActionDescriptor

    ''' <summary>
    ''' Child element holding the whole action definition to add; its content is shaped by
    ''' PageActionType.
    ''' </summary>
    Public Action As PageActionType

    ''' <summary>
    ''' The DefaultValue of 0 matches the initializer. A Sequence left at 0 is omitted from the XML,
    ''' and reading a missing attribute yields 0. Setting Sequence to 3 writes Sequence="3".
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(0), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Sequence As Integer = 0


End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveActionGroupActionDescriptor

    ''' <summary>
    ''' Carries only the ActionID attribute. Every other Remove* descriptor has at least one more
    ''' field.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid


End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveCLRActionDescriptor

    ''' <summary>
    ''' The CLR variant names its target by assembly and class strings rather than by a second Guid.
    ''' Both strings are omitted while Nothing, but ActionID is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AssemblyName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ClassName As String

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveRecordOperationActionDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    ''' <summary>
    ''' RecordOperationID is the second key. Like ActionID it has no Specified flag, so it cannot be
    ''' left out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordOperationID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveAddDataFormActionDescriptor

    ''' <summary>
    ''' This has the same shape as RemoveShowDataFormActionDescriptor. Only the element name in
    ''' AlterActionsDescriptor, RemoveAddDataFormAction or RemoveShowDataFormAction, tells the two
    ''' removals apart.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveShowDataFormActionDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveShowPageActionDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PageID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveShowReportActionDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    ''' <summary>
    ''' ReportID is the second always-written Guid attribute, beside ActionID.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReportID As System.Guid

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RemoveStartBusinessProcessActionDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ActionID As System.Guid

    ''' <summary>
    ''' BusinessProcessID is the second always-written Guid attribute, beside ActionID.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public BusinessProcessID As System.Guid

End Class

'''<summary>
''' AlterDashboardSectionDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterDashboardSectionDescriptor

    ''' <summary>
    ''' A dashboard section supports only action changes. DashboardID sits beside SectionID as a
    ''' second attribute.
    ''' </summary>
    Public AlterActions As AlterActionsDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SectionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DashboardID As System.Guid

End Class

'''<summary>
''' AlterDataFormSectionDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterDataFormSectionDescriptor

    ''' <summary>
    ''' Written first among this type's child elements. A ReplaceDataForm element carries only a
    ''' NewDataFormID attribute.
    ''' </summary>
    Public ReplaceDataForm As ReplaceDataFormDescriptor

    Public AlterActions As AlterActionsDescriptor

    ''' <summary>
    ''' This wraps a SectionContext from the bb_dorvetec_commontypes namespace. The outer element
    ''' stays in bb_dorvetec_pagedefinition.
    ''' </summary>
    Public AlterSectionContext As AlterSectionContextDescriptor

    ''' <summary>
    ''' SectionID and DataFormID are both always written as attributes of the AlterDataFormSection
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SectionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormID As System.Guid

End Class


'''<summary>
''' ReplaceDataForm Descriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class ReplaceDataFormDescriptor

    ''' <summary>
    ''' This is the only attribute of a ReplaceDataForm element. The element itself is omitted when
    ''' the owning field is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NewDataFormID As System.Guid

End Class

''' <summary>
''' AlterSectionContextDescriptor
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterSectionContextDescriptor

    ''' <summary>
    ''' The wrapper adds no attributes of its own, so its only role is to hold this one
    ''' SectionContext child element.
    ''' </summary>
    Public SectionContext As SectionContext

End Class

''' <summary>
''' SectionContext
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_commontypes")> _
Partial Public Class SectionContext

    ''' <summary>
    ''' Single-valued choice: at most one of Expression, PageExpressionField or PageContextID is
    ''' written, picked by the runtime type of Item. The element name PageContextID maps to the
    ''' PageContext class, so the XML name and the class name differ here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Expression", GetType(ExpressionContext)), _
     System.Xml.Serialization.XmlElementAttribute("PageExpressionField", GetType(PageExpressionFieldContext)), _
     System.Xml.Serialization.XmlElementAttribute("PageContextID", GetType(PageContext))> _
    Public Item As Object

End Class

'''<summary>
''' AlterDataListSectionDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterDataListSectionDescriptor

    ''' <summary>
    ''' Child elements are written in this order: ReplaceDataList, AlterActions, AlterRenderStyle,
    ''' AlterSectionContext. Any left Nothing are skipped.
    ''' </summary>
    Public ReplaceDataList As ReplaceDataListDescriptor

    Public AlterActions As AlterActionsDescriptor

    ''' <summary>
    ''' Wraps a single choice between replacing the whole render style and replacing only the detail
    ''' view form.
    ''' </summary>
    Public AlterRenderStyle As AlterRenderStyleDescriptor

    Public AlterSectionContext As AlterSectionContextDescriptor

    ''' <summary>
    ''' As with the other section descriptors, SectionID and DataListID are always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SectionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataListID As System.Guid

End Class

'''<summary>
''' ReplaceDataListDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class ReplaceDataListDescriptor

    ''' <summary>
    ''' This is the only attribute of the ReplaceDataList element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NewDataListID As System.Guid

End Class

'''<summary>
''' AlterRenderStyleDescriptor
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterRenderStyleDescriptor

    ''' <summary>
    ''' Choice by element name: ReplaceRenderStyle maps to ReplaceRenderStyleDescriptor and
    ''' ReplaceDetailViewForm maps to ReplaceDataListDetailViewFormDescriptor. At most one is
    ''' present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ReplaceRenderStyle", GetType(ReplaceRenderStyleDescriptor)), _
     System.Xml.Serialization.XmlElementAttribute("ReplaceDetailViewForm", GetType(ReplaceDataListDetailViewFormDescriptor))> _
    Public Item As Object

End Class

'''<summary>
''' ReplaceDataListDetailViewFormDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class ReplaceDataListDetailViewFormDescriptor

    ''' <summary>
    ''' Captions are strings that are omitted while Nothing. The Previous* values sit beside the
    ''' New* values, so the old and the new detail form settings travel in one element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PreviousHeaderCaption As String

    ''' <summary>
    ''' Follows XmlSerializer's Specified convention: PreviousDataFormID is written only when
    ''' PreviousDataFormIDSpecified is True. Reading sets the flag to True only when the attribute
    ''' was present.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PreviousDataFormID As System.Guid

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. Code that assigns PreviousDataFormID must
    ''' also set this flag to True, or the value is dropped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public PreviousDataFormIDSpecified As Boolean

    ''' <summary>
    ''' There is no Specified companion here, so NewDataFormID is always written, unlike
    ''' PreviousDataFormID.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NewDataFormID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NewHeaderCaption As String

    ''' <summary>
    ''' A resource key string sits beside NewHeaderCaption. The two are independent attributes, and
    ''' either may be absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public NewHeaderCaptionResourceKey As String

End Class

'''<summary>
''' ReplaceRenderStyleDescriptor
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class ReplaceRenderStyleDescriptor

    ''' <summary>
    ''' RenderStyle is a child element holding a DataListRenderStyleType, which in turn picks the
    ''' concrete view by element name.
    ''' </summary>
    Public RenderStyle As DataListRenderStyleType

End Class

'''<summary>
''' DataListRenderStyleType
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class DataListRenderStyleType
    ''' <summary>
    ''' Holds one of four view elements; for example, a GroupedView element is read into a
    ''' GroupedViewDataListRenderStyle. An Item of any other type cannot be serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RepeaterView", GetType(RepeaterViewDataListRenderStyle)), _
     System.Xml.Serialization.XmlElementAttribute("GroupedView", GetType(GroupedViewDataListRenderStyle)), _
     System.Xml.Serialization.XmlElementAttribute("StandardView", GetType(StandardViewDataListRenderStyle)), _
     System.Xml.Serialization.XmlElementAttribute("RelationalView", GetType(RelationalViewDataListRenderStyle))> _
    Public Item As Object

End Class

'''<summary>
''' GroupedViewDataListRenderStyle
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class GroupedViewDataListRenderStyle

    ''' <summary>
    ''' Wrapped list: a Groups element with one Group child per DataListGroupType entry. Nothing
    ''' entries are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Group", IsNullable:=False)> _
    Public Groups() As DataListGroupType

    ''' <summary>
    ''' DetailViewForm and Legend are optional child elements. The standard and relational views use
    ''' the same types.
    ''' </summary>
    Public DetailViewForm As DetailViewForm

    Public Legend As Legend

    ''' <summary>
    ''' The DefaultValue and the constructor below keep one default. Ascending is omitted on write,
    ''' and an absent attribute reads back as Ascending.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(DataListDefaultGroupSort.Ascending), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultSortOrder As DataListDefaultGroupSort

    ''' <summary>
    ''' XmlSerializer does not apply DefaultValueAttribute when reading, so the constructor sets
    ''' Ascending itself. Without this, a missing attribute would leave the enum at its zero value,
    ''' which need not be Ascending.
    ''' </summary>
    Public Sub New()
        Me.DefaultSortOrder = DataListDefaultGroupSort.Ascending
    End Sub

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class DataListGroupType

    ''' <summary>
    ''' ColumnName is a string attribute that is written only when non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ColumnName As String

    ''' <summary>
    ''' Bracketed because Default is a Visual Basic keyword. The XML attribute is still named
    ''' Default and is omitted while False.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public [Default] As Boolean

    ''' <summary>
    ''' Assigns the same False that the field already holds, keeping construction consistent with
    ''' the DefaultValue above.
    ''' </summary>
    Public Sub New()
        Me.[Default] = False
    End Sub
End Class

'''<summary>
''' DetailViewForm
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class DetailViewForm

    ''' <summary>
    ''' Typed as String, so the value passes through as text without Guid parsing. It has no default
    ''' and is written only when non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ViewDataFormID As String

    ''' <summary>
    ''' Each initializer in this type matches its DefaultValue. A freshly built DetailViewForm
    ''' therefore writes at most the ViewDataFormID attribute, and missing attributes read back as
    ''' these values.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("ID"), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordIDField As String = "ID"

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HeaderCaption As String = ""

    <System.ComponentModel.DefaultValueAttribute(""), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HeaderCaptionResourceKey As String = ""

    ''' <summary>
    ''' DockStyle defaults to Bottom and is omitted at that value. Any other member is written
    ''' explicitly.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(DataListDetailDockStyle.Bottom), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DockStyle As DataListDetailDockStyle = DataListDetailDockStyle.Bottom

    ''' <summary>
    ''' DefaultVisible and AllowClose are strings, not Booleans, and DefaultValue compares them by
    ''' exact string equality. "True" is omitted, while "true" or "False" is written out.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute("True"), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DefaultVisible As String = "True"

    <System.ComponentModel.DefaultValueAttribute("True"), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public [AllowClose] As String = "True"
End Class

'''<summary>
''' Legend
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class Legend

    ''' <summary>
    ''' Wrapped list whose item element names come from LegendExpression's XML type name. Nothing
    ''' entries are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public LegendExpressionList() As LegendExpression

End Class

'''<summary>
''' LegendExpression
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class LegendExpression

    ''' <summary>
    ''' The ID attribute of each legend entry is always written. The brackets only escape the
    ''' identifier in Visual Basic.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public [ID] As System.Guid

    ''' <summary>
    ''' ForeColor is free text, and no format check is made here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ForeColor As String

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Bold As Boolean = False

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Italics As Boolean = False

    ''' <summary>
    ''' Bold, Italics and DisplayStyle are omitted at their defaults (False, False and None). A
    ''' plain entry therefore carries only ID, ForeColor and its text.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(LegendDisplayStyle.None), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayStyle As LegendDisplayStyle = LegendDisplayStyle.None

    ''' <summary>
    ''' XmlText makes Value the element's text content rather than an attribute or a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Value As String

End Class

'''<summary>
''' RelationalViewDataListRenderStyle
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RelationalViewDataListRenderStyle

    ''' <summary>
    ''' The relational view has the same DetailViewForm and Legend children as the standard and
    ''' grouped views.
    ''' </summary>
    Public DetailViewForm As DetailViewForm

    Public Legend As Legend

    ''' <summary>
    ''' IDField and ParentField have no default and are written whenever non-Nothing. SequenceField
    ''' defaults to an empty string and is omitted at that value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IDField As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParentField As String

    <System.ComponentModel.DefaultValueAttribute(""), _
    System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SequenceField As String = ""

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AutoSize As Boolean = False

    ''' <summary>
    ''' This is the only Boolean in this type that defaults to True. Leaving it True omits the
    ''' attribute, while False writes ExpandFirstLevelNodes="false", because XmlSerializer writes
    ''' Booleans in lowercase.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(True), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ExpandFirstLevelNodes As Boolean = True

    ''' <summary>
    ''' The remaining flags default to False and appear in the XML only when set to True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ExpandAllOnLoad As Boolean = False

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HideCollapseAll As Boolean = False

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HideExpandAll As Boolean = False

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public LimitRowsDisplayed As Boolean = False

End Class

'''<summary>
''' RepeaterViewDataListRenderStyle
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class RepeaterViewDataListRenderStyle

    ''' <summary>
    ''' The repeater view takes a DetailViewForm but, unlike the other three views, no Legend.
    ''' </summary>
    Public DetailViewForm As DetailViewForm

    ''' <summary>
    ''' The colour fields are strings with no defaults, so each is written only when non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HeaderBackColor As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public HeaderGradientBackColor As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public CaptionColor As String

End Class

'''<summary>
''' StandardViewDataListRenderStyle
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class StandardViewDataListRenderStyle

    ''' <summary>
    ''' Standard view: DetailViewForm and Legend children, plus an AutoSize flag that is omitted
    ''' while False.
    ''' </summary>
    Public DetailViewForm As DetailViewForm

    Public Legend As Legend

    <System.ComponentModel.DefaultValueAttribute(False), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AutoSize As Boolean = False

End Class

'''<summary>
''' AlterReportSectionDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterReportSectionDescriptor

    ''' <summary>
    ''' Like dashboard sections, report sections support only action changes, keyed by SectionID and
    ''' ReportID.
    ''' </summary>
    Public AlterActions As AlterActionsDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SectionID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ReportID As System.Guid
End Class


'''<summary>
''' AlterPageActionGroupDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterPageActionGroupDescriptor

    ''' <summary>
    ''' Page-level action groups use the same AlterActions block as section actions, keyed by the
    ''' PageActionGroupID attribute.
    ''' </summary>
    Public AlterActions As AlterActionsDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public PageActionGroupID As System.Guid

End Class

'''<summary>
''' AlterTabsDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterTabsDescriptor

    ''' <summary>
    ''' Unwrapped: each entry becomes a sibling AlterTab element directly under AlterTabs. All
    ''' AlterTab elements are written before any AddTab element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AlterTab")> _
    Public AlterTab As AlterTabDescriptor()
    
    <System.Xml.Serialization.XmlElementAttribute("AddTab")> _
    Public AddTab As AddTabDescriptor()

End Class

'''<summary>
''' AlterTabDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterTabDescriptor

    ''' <summary>
    ''' Child element listing the section changes for the tab chosen by TabID.
    ''' </summary>
    Public AlterSections As AlterSectionsDescriptor

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TabID As System.Guid

End Class

'''<summary>
''' AlterSectionsDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AlterSectionsDescriptor

    ''' <summary>
    ''' Each section kind has its own unwrapped array, unlike the single Items choice in
    ''' AlterPageSummarySectionDescriptor. A tab's AddSection elements are written first, followed
    ''' by the Alter* kinds in declaration order, so interleaved input is regrouped on a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AddSection")> _
    Public AddSection() As AddSectionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("AlterDataFormSection")> _
    Public AlterDataFormSection() As AlterDataFormSectionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("AlterDataListSection")> _
    Public AlterDataListSection() As AlterDataListSectionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("AlterReportSection")> _
    Public AlterReportSection() As AlterReportSectionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("AlterCustomComponentSection")> _
    Public AlterCustomComponentSection() As AlterCustomComponentSectionDescriptor

    <System.Xml.Serialization.XmlElementAttribute("AlterDashboardSection")> _
    Public AlterDashboardSection() As AlterDashboardSectionDescriptor
End Class

'''<summary>
''' AddSectionDescriptor
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
Partial Public Class AddSectionDescriptor

    ''' <summary>
    ''' The Section child element carries the complete section definition to add.
    ''' </summary>
    Public Section As SectionType

    ''' <summary>
    ''' Sequence defaults to 0 and is omitted at 0, the same as AddActionDescriptor.Sequence.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(0), _
     System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Sequence As Integer = 0


End Class
