' Defines shared page actions, context values, error descriptors and the base duplicate-record
' check as XmlSerializer classes in the bb_dorvetec_commontypes namespace. Several classes have no
' members, so an element of that type carries meaning only by being present. When a field has an
' initializer and a matching DefaultValue, the attribute is omitted on write at that value and
' restored from the initializer on read. As a result, a Nothing string written out comes back as
' an empty string. DuplicateRecordCheckType lists its subclasses in XmlInclude so that fields
' typed as the base can write and read them using xsi:type.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel
Imports Eltelix.DorveTec


''' <summary>
''' Holds only the Method attribute. If Method is Nothing the attribute is dropped, leaving an empty
''' element.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class CustomSectionMethod
    
    '''<remarks/>
	<XmlAttribute()>  _
    Public Method As String
End Class


''' <summary>
''' FunctionalAreaID is a Guid with no DefaultValue, so it is always written as an attribute. An
''' element read without the attribute leaves the field at the Guid default.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToFunctionalAreaPage
    
    '''<remarks/>
	<XmlAttribute()>  _
    Public FunctionalAreaID As System.Guid
End Class


''' <summary>
''' Has no members, so serializing it produces an empty element whose presence is its only content.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToHomePage
    
End Class


''' <summary>
''' Has no members, like GoToHomePage, and is signalled only by being present.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class GoToPreviousPage
    
End Class


''' <summary>
''' Sections becomes a Sections wrapper with one SectionID child per Guid, so two IDs give two
''' SectionID children. IsNullable False means no xsi:nil is written for items.
''' RefreshShellNavigation equals its DefaultValue of False unless set, so the attribute appears
''' only as True.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshOtherSections
    
    '''<remarks/>
	<XmlArrayItem("SectionID", IsNullable:=false)>  _
    Public Sections() As System.Guid
    
    '''<remarks/>
	<XmlAttribute(), System.ComponentModel.DefaultValue(false)>  _
    Public RefreshShellNavigation As Boolean = false
End Class


''' <summary>
''' Uses the same RefreshShellNavigation flag as RefreshOtherSections but has no section list. An
''' element without the attribute reads back as False.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshPageEvent
    
    '''<remarks/>
	<XmlAttribute(), System.ComponentModel.DefaultValue(false)>  _
    Public RefreshShellNavigation As Boolean = false
End Class


''' <summary>
''' Has the same shape as RefreshPageEvent. The separate class gives it its own element type.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshSectionEvent
    
    '''<remarks/>
	<XmlAttribute(), System.ComponentModel.DefaultValue(false)>  _
    Public RefreshShellNavigation As Boolean = false
End Class


''' <summary>
''' Has no members and shares its name with the Boolean flags above, but it is a separate element
''' type that carries meaning only by being present.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RefreshShellNavigation
    
End Class


''' <summary>
''' Holds the same ActionName attribute as InvokeSectionModelActionDescriptor but has no XmlRoot.
''' Serialized on its own, it therefore takes the class name as its element name.
''' </summary>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class SectionModelAction
    
    '''<remarks/>
	<XmlAttribute()>  _
    Public ActionName As String
End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ToastDescriptor

    '''<remarks/>
    Public ConfirmEvent As PostActionEvent

    '''<remarks/>
    <XmlAttribute()>  _
    Public Message As String

    '''<remarks/>
    <XmlAttribute(), DefaultValue("")>  _
    Public MessageResourceKey As String = ""

    '''<remarks/>
    <XmlAttribute(), DefaultValue(ToastImportanceType.Normal)>  _
    Public Importance As ToastImportanceType = ToastImportanceType.Normal

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class FormFieldDefaultValueType

    '''<remarks/>
    Public Value As FormFieldDefaultValueContext

    '''<remarks/>
    <XmlAttribute()>  _
    Public FieldID As String

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RecordOperationMultiSelectOption

    '''<remarks/>
    Public Prompt As RecordOperationPrompt

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class RecordOperationPrompt

    '''<remarks/>
    <XmlAttribute(), DefaultValue("")>  _
    Public PromptResourceKey As String = ""

    '''<remarks/>
    <XmlText()>  _
    Public Value As String

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ScriptIdentifier

    '''<remarks/>
    Public StaticParameters As ParameterValueObjectList

    '''<remarks/>
    <XmlArrayItem(IsNullable:=False)>  _
    Public ResourceStrings() As ResourceString

    '''<remarks/>
    <XmlArrayItem("Dependency", IsNullable:=False)>  _
    Public Dependencies() As ScriptIdentifierDependency

    '''<remarks/>
    Public AllowsMultiSelect As ScriptIdentifierMultiSelectOption

    '''<remarks/>
    <XmlAttribute()>  _
    Public Url As String

    '''<remarks/>
    <XmlAttribute()>  _
    Public ObjectName As String

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ResourceString

    '''<remarks/>
    Public Value As String

    '''<remarks/>
    <XmlAttribute()>  _
    Public Name As String

    '''<remarks/>
    <XmlAttribute()>  _
    Public ResourceKey As String

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ScriptIdentifierDependency

    '''<remarks/>
    <XmlAttribute()>  _
    Public Url As String

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ScriptIdentifierMultiSelectOption

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes"),  _
 XmlRoot("InvokeSectionModelAction", Namespace:="bb_dorvetec_commontypes", IsNullable:=False)>  _
Public Class InvokeSectionModelActionDescriptor

    '''<remarks/>
    <XmlAttribute()>  _
    Public ActionName As String

End Class


'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 XmlType(Namespace:="bb_dorvetec_commontypes"),  _
 XmlRoot("StartTaskWizard", Namespace:="bb_dorvetec_commontypes", IsNullable:=False)>  _
Public Class StartTaskWizardDescriptor

    '''<remarks/>
    <XmlAttribute()>  _
    Public TaskWizardID As System.Guid

End Class


''' <summary>
''' XmlText places Value in the element's text content rather than in an attribute. For example,
''' Value abc gives an element containing abc, named by whichever field holds it. A Nothing value
''' gives an empty element.
''' </summary>
<Serializable(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Class ExpressionContext

    '''<remarks/>
    <XmlText()>  _
    Public Value As String

End Class

''' <summary>
''' Has no members, so an element of this type carries no text and no attributes.
''' </summary>
<Serializable(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Class PageContext

End Class

''' <summary>
''' Text-only like ExpressionContext: Value is the whole text content of the element.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Class PageExpressionFieldContext

    '''<remarks/>
    <XmlText()>  _
    Public Value As String

End Class

''' <summary>
''' Text-only, with the same shape as PageExpressionFieldContext.
''' </summary>
<Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 XmlType(Namespace:="bb_dorvetec_commontypes")> _
Public Class SectionFieldContext

    '''<remarks/>
    <XmlText()>  _
    Public Value As String

End Class

'''<remarks/>
<Global.System.Serializable()> _
<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
<Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
Public Class IDMapperDescriptor

    '''<remarks/>
    <Global.System.Xml.Serialization.XmlAttributeAttribute()> _
    Public IDMapperID As Global.System.Guid

    '''<remarks/>
    <Global.System.Xml.Serialization.XmlAttributeAttribute(), Global.System.ComponentModel.DefaultValueAttribute(IDMapperSourceIDValueSource.AppUserID)> _
    Public SourceIDValueSource As IDMapperSourceIDValueSource = IDMapperSourceIDValueSource.AppUserID

    '''<remarks/>
    <Global.System.Xml.Serialization.XmlAttributeAttribute(), Global.System.ComponentModel.DefaultValueAttribute("")> _
    Public ErrorMessage As String = ""

    ''' <remarks/>
    <Global.System.ComponentModel.DefaultValueAttribute("")> _
    <Global.System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ErrorMessageResourceKey As String = ""

End Class


'''<remarks/>
<Global.System.Serializable()> _
<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
<Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
<Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
Public Class UITab

    ''' <summary>
    ''' The Tab ID
    ''' </summary>
    ''' <remarks/>
    <Global.System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As String

    ''' <summary>
    ''' The caption for the tab
    ''' </summary>
    ''' <remarks/>
    <Global.System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    ''' <remarks/>
    <Global.System.Xml.Serialization.XmlAttributeAttribute(), Global.System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""

End Class

''' <summary>
''' CustomErrorMsg has no XmlAttribute, so it is written as a child element while every other field
''' is an attribute. Instance is omitted at 0 and CustomErrorMsgResourceKey is omitted when empty.
''' Type is an enum with no DefaultValue and is always written.
''' </summary>
<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_commontypes"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ConstraintDescriptor

    '''<remarks/>
    Public CustomErrorMsg As String

    '''<remarks/>
    <XmlAttribute()> _
    Public Name As String

    '''<remarks/>
    <XmlAttribute()> _
    Public Field As String

    '''<remarks/>
    <XmlAttribute()> _
    Public Type As ConstraintType

    '''<remarks/>
    <XmlAttribute()> _
    <DefaultValue(0)> _
    Public Instance As Integer = 0

    '''<remarks/>
    <XmlAttribute()> _
    <DefaultValue("")> _
    Public CustomErrorMsgResourceKey As String = ""
End Class

''' <summary>
''' Splits its fields the same way as ConstraintDescriptor: CustomErrorMsg is a child element and
''' the rest are attributes. ErrorCode is written only when it is not 0, and a Nothing
''' CustomErrorMsgResourceKey reads back as an empty string.
''' </summary>
<Serializable(), _
XmlType(Namespace:="bb_dorvetec_commontypes"), _
System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Diagnostics.DebuggerStepThroughAttribute()>
Public Class CustomExceptionDescriptor

    ''' <remarks/>
    Public CustomErrorMsg As String

    ''' <remarks/>
    <XmlAttribute()>
    Public Field As String

    ''' <remarks/>
    <XmlAttribute()>
    Public SearchText As String

    ''' <remarks/>
    <XmlAttribute()>
    <DefaultValue(0)>
    Public ErrorCode As Integer = 0

    ''' <remarks/>
    <XmlAttribute()>
    <DefaultValue("")>
    Public CustomErrorMsgResourceKey As String = ""

End Class

''' <summary>
''' Model of what the first part of a context id is made up of.  "All", "Table", "Row", etc.
''' </summary>
''' <remarks></remarks>
<SerializableAttribute()> _
<XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class ContextInformation

    ''' <remarks/>
    <XmlAttribute()> _
    Public ContextRecordType As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public RecordIDParameter As String

End Class


'''<remarks/>
<SerializableAttribute()> _
<XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")> _
<XmlInclude(GetType(AddFormDuplicateRecordCheckType))> _
<XmlInclude(GetType(BatchDuplicateRecordCheckType))> _
<XmlInclude(GetType(EditFormDuplicateRecordCheckType))> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public Class DuplicateRecordCheckType

    ''' <remarks/>
    Public DuplicateResolutionUIComponent As FormUIComponent

    ''' <remarks/>
    <XmlAttribute()> _
    Public SearchListID As System.Guid

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue("")> _
    Public IdentifiedDuplicateActionCaption As String = ""

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue("")> _
    Public IdentifiedDuplicateActionCaptionResourceKey As String = ""

    ''' <remarks/>
    <XmlAttribute()> _
    Public DuplicateResolutionHeaderCaption As String

    ''' <remarks/>
    <XmlAttribute()> _
    Public DuplicateResolutionHeaderCaptionResourceKey As String

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public HideSelectButton As Boolean = False

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public HideIgnoreButton As Boolean = False

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public HideSearchResults As Boolean = False

End Class
