' Defines the plain data classes that XmlSerializer reads and writes as form, field and UI-action
' metadata XML. The classes have no methods. The serializer fills the public fields on read, and
' other code reads and sets them directly. A field with no attribute becomes a child element, a
' field marked XmlAttribute becomes an XML attribute, and an array marked XmlArrayItem becomes a
' wrapper element holding one item element per entry. Many fields pair a DefaultValue with an
' equal initializer, so default values are left out of the output and come back unchanged.
' ComponentIdentifier is the shared reference type that several containers hold, and its
' XmlInclude list lets the serializer write its subclasses in its place.
Imports System.Xml.Serialization

''' <summary>
''' This Class is used to set a collection of fields to
''' appear as a separate grid for data entry
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>  _
Public Class CollectionFieldDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
	Public Fields() As FormField
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("UIAction", IsNullable:=false)>  _
	Public UIActions() As UIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public SequenceFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public AllowSingleRowOnly As Boolean = False
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(CollectionFieldRenderStyle.Default)>  _
	Public RenderStyle As CollectionFieldRenderStyle = CollectionFieldRenderStyle.Default
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(CollectionFieldViewMode.Grid)>  _
	Public ViewMode As CollectionFieldViewMode = CollectionFieldViewMode.Grid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public IDField As String
	
  ''' <summary>
  ''' XmlSerializer does not write EnablePaging while it equals the DefaultValue of False. When the
  ''' attribute is missing on read, the field keeps its initializer value. The initializer and the
  ''' DefaultValue must therefore always agree. If only one were changed, a value equal to the
  ''' DefaultValue would be left out on write and then read back as the initializer, so the round
  ''' trip would change it.
  ''' </summary>
  <System.Xml.Serialization.XmlAttribute(), ComponentModel.DefaultValue(False)> _
     Public EnablePaging As Boolean = False

     ''' <summary>
     ''' The page size is held as text and tagged with the XSD positiveInteger type, so code that
     ''' uses it has to convert it to a number itself. DefaultValue("25") is compared as a string,
     ''' so only the exact text "25" is left out on write; "025" is written even though it means the
     ''' same number. A missing attribute reads back as "25" because of the initializer.
     ''' </summary>
     <System.Xml.Serialization.XmlAttribute(DataType:="positiveInteger"), ComponentModel.DefaultValue("25")> _
     Public ItemsPerPage As String = "25"

	'''<remarks/>
   <System.Xml.Serialization.XmlAttributeAttribute(), _
    ComponentModel.DefaultValue(True)> _
   Public GenerateUIModelClass As Boolean = True

	''' <summary>
	''' This follows the same omit-on-default rule as the fields above it. SerializationMode.Element
	''' is left out on write and restored by the initializer on read. Any other mode is written as
	''' its enum name. To change the default, change both the DefaultValue and the initializer
	''' together.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 ComponentModel.DefaultValue(SerializationMode.Element)>  _
	Public Serialization As SerializationMode = SerializationMode.Element
End Class

'''<summary>
'''This UIActionParameter will cause the Query Designer Wizard to show up for use by the end user.
'''</summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowAddExportDefinitionFormUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("RecordType", IsNullable:=false)>  _
	Public AllowedRecordTypes() As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public RecordType As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public QueryViewId As System.Guid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public QueryViewIdSpecified As Boolean
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowAddFormUIActionDescriptor
	
	'''<remarks/>
	Public ActionContext As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public DataFormInstanceID As System.Guid

''' <summary>
''' ActionContext has no XmlAttribute, so it is written as a child element, while DataFormInstanceID
''' and LinkedFieldId are attributes. A Nothing LinkedFieldId is simply left out of the output.
''' DataFormInstanceID is a Guid with no companion Specified flag, unlike QueryViewId above, so the
''' serializer always writes it.
''' </summary>
<System.Xml.Serialization.XmlAttributeAttribute()> _
  Public LinkedFieldId As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowAddQueryFormUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("RecordType", IsNullable:=false)>  _
	Public AllowedRecordTypes() As String
	
	'''<remarks/>
     <System.Xml.Serialization.XmlAttributeAttribute(), _
     ComponentModel.DefaultValueAttribute(ActionQueryType.None)> _
     Public QueryType As ActionQueryType = ActionQueryType.None
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(true)>  _
	Public RequireSelectionCreationOnSave As Boolean = True
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(SelectionType.Dynamic)>  _
	Public DefaultSelectionType As SelectionType = SelectionType.Dynamic
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public IncludeSelectionInQueryDesigner As Boolean = False
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public HideSelectionSettings As Boolean = False
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchCommitHandler)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomComponentSectionType)),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_commontypes", IsNullable:=false),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomUIModelSection))>  _
Public Class ComponentIdentifier
	
	'''<remarks/>
	Public StaticParameters As ParameterValueObjectList
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public AssemblyName As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public ClassName As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchCommitHandler
	Inherits ComponentIdentifier
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CustomComponentSectionType
	Inherits ComponentIdentifier
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public ShowBorder As Boolean = False
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(true)>  _
	Public IsScrollable As Boolean = True
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_pagedefinition"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CustomUIModelSection
	Inherits ComponentIdentifier
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public ShowBorder As Boolean = False
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(true)>  _
	Public IsScrollable As Boolean = True
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ModelFactoryComponent
	
	'''<remarks/>
	Public FactoryComponent As ComponentIdentifier
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowDataFormUIActionDescriptor
	
	'''<remarks/>
	Public ActionContext As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public DataFormInstanceID As System.Guid

	''' <summary>
	''' This has the same shape as ShowAddFormUIActionDescriptor: an ActionContext element, an
	''' always-written Guid attribute, and a LinkedFieldId attribute that is left out when it is
	''' Nothing. The two classes have separate XmlType names, so one cannot be read in place of the
	''' other.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public LinkedFieldId As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ShowEditExportDefinitionFormUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public LinkedFieldId As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ShowEditQueryFormUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public LinkedFieldId As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(true)>  _
	Public LinkedFieldIsSelection As Boolean = True
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(ActionQueryType.None)>  _
	Public QueryType As ActionQueryType = ActionQueryType.None
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(true)>  _
	Public RequireSelectionCreationOnSave As Boolean = True
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(SelectionType.Dynamic)>  _
	Public DefaultSelectionType As SelectionType = SelectionType.Dynamic
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public IncludeSelectionInQueryDesigner As Boolean = False
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public HideSelectionSettings As Boolean = False
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowPageUIActionDescriptor
	
	'''<remarks/>
	Public ActionContext As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public PageID As System.Guid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public TabID As System.Guid
	
	''' <summary>
	''' LinkedFieldId is the only string attribute in this class; it is left out when Nothing.
	''' PageID, TabID and SectionID are Guids with no Specified flags, so all three are written on
	''' every serialization, whether or not the caller set them.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public LinkedFieldId As String

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public SectionID As System.Guid
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ShowReportFormUIActionDescriptor
	
	'''<remarks/>
	Public ActionContext As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public ReportID As System.Guid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public HistoryID As System.Guid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public ShowParameterPrompts As Boolean = False
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public ShowAllParameters As Boolean = False
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowSearchFormUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public SearchListID As System.Guid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public LinkedFieldId As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowWebPageUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Url As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class TimerUIActionDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Interval As Integer
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreditCardFieldDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public CardNumberFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public CardHolderFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public ExpirationDateFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public CardTypeFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public ValidFromFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public IssueNumberFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public IsTransientFieldID As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class FormFieldFileDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlElementAttribute("FNFileDownload", GetType(FNCatalogImplementation)),  _
	 System.Xml.Serialization.XmlElementAttribute("CLRFileDownload", GetType(CLRCatalogImplementation))>  _
	Public Item As Object
	
	'''<remarks/>
	Public FNFileEncrypt As FNCatalogImplementationWithParameters
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public FileNameFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public FileChangedFieldID As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(true)>  _
	Public ShowProgressUI As Boolean = True
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(FileFieldUploadType.OnSave)>  _
	Public UploadType As FileFieldUploadType = FileFieldUploadType.OnSave
End Class

''' <summary>
''' This is the CLRCatalogImplementation type.
''' </summary>
''' <remarks>This type allows developers to specify the DBROle grant names rather then the table names</remarks>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CLRCatalogImplementation
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("GrantExecute", IsNullable:=false)>  _
	Public GrantExecuteList() As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("GrantSelect", IsNullable:=false)>  _
	Public GrantSelectList() As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("GrantUpdate", IsNullable:=false)>  _
	Public GrantUpdateList() As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("GrantInsert", IsNullable:=false)>  _
	Public GrantInsertList() As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("GrantDelete", IsNullable:=false)>  _
	Public GrantDeleteList() As String
	
	'''<remarks/>
	Public StaticParameters As ParameterValueObjectList
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public AssemblyName As String
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public ClassName As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FNCatalogImplementationWithParameters))>  _
Public Class FNCatalogImplementation
	
	''' <summary>
	''' With no XmlAttribute, CreateFunctionSQL is written as a child element whose text is the
	''' whole string, and it is left out when Nothing. This class is what gets read when a
	''' FormFieldFileDescriptor contains an FNFileDownload element. Its XmlInclude of
	''' FNCatalogImplementationWithParameters lets a subclass instance stand in for it, marked with
	''' xsi:type.
	''' </summary>
	Public CreateFunctionSQL As String
	
	''' <summary>
	''' FNName is an attribute on the same element that holds CreateFunctionSQL. A Nothing value is
	''' left out rather than written empty.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public FNName As String
End Class

''' <summary>
''' This is the Catalog Implementation
''' </summary>
''' <remarks>This is the Catalog Implementation which takes in the parameter fields</remarks>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>  _
Public Class FNCatalogImplementationWithParameters
	Inherits FNCatalogImplementation
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("ParameterField", IsNullable:=false)>  _
	Public ParameterFields() As FNCatalogImplementationParameter
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
 Public Class FNCatalogImplementationParameter
	
	''' <summary>
	''' Each entry of FNCatalogImplementationWithParameters.ParameterFields is written as a
	''' ParameterField element inside a ParameterFields wrapper. This FieldID is that element's only
	''' attribute, so an entry with a Nothing FieldID is written as an empty ParameterField element.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public FieldID As String
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>  _
Public Class HtmlToolbarDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
	Public AddItems() As HtmlToolbarAddItemDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
	Public RemoveItems() As HtmlToolbarRemoveItemDescriptor
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>  _
Public Class SimpleListSearchListDescriptor
	Inherits SearchListDescriptor

	''' <summary>
	''' This adds a QuickFind switch on top of the fields inherited from SearchListDescriptor.
	''' FormFieldSearchListDescriptor declares its own field with the same name and defaults, so
	''' changing the default here does not change it there. False is left out on write and comes
	''' back from the initializer on read.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
     Public EnableQuickFind As Boolean = False
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")>  _
Public Class QuerySearchOptions
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public ValueIsSelectionID As Boolean
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class SecurityContextType
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public SecurityFeatureID As System.Guid
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public SecurityFeatureType As SecurityFeatureTypeDescriptor
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class FormFieldSearchListDescriptor
	Inherits SearchListDescriptor

	''' <summary>
	''' This is declared again here rather than taken from SearchListDescriptor, so it and the
	''' SimpleListSearchListDescriptor field can drift apart. As with the other flags, the
	''' DefaultValue and the initializer must stay equal for a round trip to keep the value.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
     Public EnableQuickFind As Boolean = False

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public DisplayTextIsValue As Boolean = False
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FormFieldSimpleValueListDescriptor
	
	''' <summary>
	''' Items are written as an Items wrapper holding one Item element per ValueListItem. In each
	''' Item, Value, Label, ImageKey and InstalledProductList are child elements and
	''' LabelResourceKey is an attribute. When the array is Nothing the wrapper is left out, and on
	''' read it stays Nothing rather than becoming an empty array.
	''' </summary>
	<System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
	Public Items() As ValueListItem
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute(false)>  _
	Public UseRadioButtons As Boolean = False
  
  ''' <summary>
  ''' EnableTypeAhead defaults to True, unlike the other flags in this class. True is left out on
  ''' write and restored by the initializer. Only an explicit False appears in the XML, as
  ''' enabletypeahead-style attribute text "false" under the field name EnableTypeAhead.
  ''' </summary>
  <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(True)> _
    Public EnableTypeAhead As Boolean = True

End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ValueListItem
	
	'''<remarks/>
	Public Value As String
	
	'''<remarks/>
	Public Label As String
	
	'''<remarks/>
	Public ImageKey As String
	
	'''<remarks/>
	Public InstalledProductList As InstalledProductsType
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute(),  _
	 System.ComponentModel.DefaultValueAttribute("")>  _
	Public LabelResourceKey As String = ""
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class HtmlToolbarRemoveItemDescriptor
	
	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
       Public ID As String
   End Class

   ''' <summary>
   ''' Used to describe the link for the record
   ''' </summary>
   ''' <remarks></remarks>
   <System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class LinkDescriptor

	'''<remarks/>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public IDColumn As String

       '''<remarks/>
       <System.Xml.Serialization.XmlAttributeAttribute()> _
       Public RecordType As String
End Class


''' <summary>
''' CurrencyField holds a single string attribute. It is written as one element whose only attribute
''' is CurrencyFieldID.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class CurrencyField

	''' <summary>
	''' A Nothing CurrencyFieldID leaves the element with no attributes at all. On read, a missing
	''' attribute leaves the field Nothing, because there is no initializer or DefaultValue here.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public CurrencyFieldID As String
End Class


''' <summary>
''' This will set the field to be hidden if true.
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class HiddenCondition
	Inherits SettingCondition
End Class


''' <summary>
''' Used by the SettingDoesNotExistCondition type.
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class SettingDoesNotExistCondition

	''' <summary>
	''' SettingDoesNotExistCondition and SettingExistsCondition have the same single Key attribute
	''' but different XmlType names. Which condition applies is therefore carried by the element's
	''' type, not by any field. Key has no default, so a missing attribute reads back as Nothing.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Key As String
End Class

''' <summary>
''' Used by the SettingExistsCondition
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class SettingExistsCondition

	''' <summary>
	''' This has the same shape as SettingDoesNotExistCondition. The field must stay an attribute
	''' named Key for existing XML to keep binding to it.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Key As String
End Class


''' <summary>
''' Used fo the DoNotApplyFormatCondition type.
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class DoNotApplyFormatCondition
	Inherits SettingCondition

End Class


''' <summary>
''' FormUIComponent will be a container for information that controls what form
''' UI will be shown.
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class FormUIComponent

	''' <summary>
	''' CustomComponentID is written as a child element typed ComponentIdentifier. Through that
	''' type's XmlInclude list, a BatchCommitHandler, CustomComponentSectionType or
	''' CustomUIModelSection instance can be stored here and written with xsi:type. The type names
	''' of those subclasses sit in their own XML namespaces, not the commontypes one.
	''' </summary>
	Public CustomComponentID As ComponentIdentifier
      
	''' <summary>
	''' The field has the same name as its enum type, so the Global-qualified path is used to name
	''' the enum value without ambiguity inside this class. DefaultUI is left out on write and
	''' restored by the initializer on read.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute(), _
	 System.ComponentModel.DefaultValueAttribute(Global.Eltelix.DorveTec.XmlTypes.FormUIComponentType.DefaultUI)> _
	Public FormUIComponentType As FormUIComponentType = Global.Eltelix.DorveTec.XmlTypes.FormUIComponentType.DefaultUI
End Class

''' <summary>
''' This elemement will be a container for the information that controls what web UI will be shown.
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class WebUIComponent

	''' <summary>
	''' UIModel is a ComponentIdentifier child element. It takes the same subclass substitution
	''' through xsi:type as the other ComponentIdentifier members, and it is left out when Nothing.
	''' </summary>
	Public UIModel As ComponentIdentifier

	''' <summary>
	''' The field shares its name with its type, so the XML element is named WebUI. It is left out
	''' when Nothing, and on read it stays Nothing if the element is missing.
	''' </summary>
	Public WebUI As WebUI
End Class


''' <summary>
''' Used to sign the webUI with the DefaultWebUI
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class DefaultWebUI
End Class


''' <summary>
''' Used to store the Url of the external resource web UI
''' </summary>
''' <remarks></remarks>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ExternalResourceWebUI

	''' <summary>
	''' Url is the only data ExternalResourceWebUI carries, and it is stored as an attribute. A
	''' Nothing Url is left out of the output.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()> _
	Public Url As String
End Class


''' <summary>
''' FieldGroup names a set of fields by their IDs rather than holding the fields themselves. Code
''' that uses it has to look each ID up among the form's fields.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class FieldGroup

	''' <summary>
	''' Each string is written as a Field element inside a Fields wrapper; for example, the array
	''' {"A","B"} becomes one Fields element holding Field A and Field B. When the array is Nothing
	''' the wrapper is left out.
	''' </summary>
	<System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=False)> _
	Public Fields() As String

       ''' <summary>
       ''' ID and Caption are plain attributes with no defaults. A Nothing value is left out of the
       ''' output, and a missing attribute reads back as Nothing.
       ''' </summary>
       <System.Xml.Serialization.XmlAttributeAttribute()> _
       Public ID As String

       ''' <summary>
       ''' Caption is written as given. CaptionResourceKey sits beside it as a separate attribute
       ''' rather than replacing it.
       ''' </summary>
       <System.Xml.Serialization.XmlAttributeAttribute()> _
       Public Caption As String

       ''' <summary>
       ''' The empty-string DefaultValue matches the initializer. An empty key is therefore left out
       ''' on write, and a missing attribute reads back as an empty string rather than Nothing,
       ''' which differs from how ID and Caption behave.
       ''' </summary>
       <System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute("")> _
       Public CaptionResourceKey As String = ""

   End Class
