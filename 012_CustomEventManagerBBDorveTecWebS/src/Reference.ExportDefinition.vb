' Plain data-transfer classes for a web service that builds exports from query views, shaped so
' that System.Xml.Serialization.XmlSerializer can read and write them in the service's XML
' namespace. An ExportDefinition holds a RootNode of type ExportDefinitionQueryViewNode, and each
' node nests further nodes, output fields and AdHocQueryFilterField criteria, so one definition
' travels as a single XML tree. Every property setter stores its value and then raises
' PropertyChanged with the property's name, which lets bound UI refresh; no setter validates or
' compares values. Scalar settings are XML attributes, and complex or array members are XML
' elements whose Order values fix their sequence in the document.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' One node of an export's query-view tree: its output fields, filter criteria, sort field and
''' parameters, plus child nodes of the same type. Element members carry Order 0 to 5; XmlSerializer
''' requires an explicit Order on every element member once any has one, so a new element property
''' needs its own Order or serialization of the type fails.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionQueryViewNode
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private sortFieldField As ExportDefinitionSortField
    
    ''' <summary>
    ''' Stays Nothing until assigned or deserialized; callers reading Fields, Nodes or FilterFields
    ''' must handle Nothing as well as an empty array.
    ''' </summary>
    Private fieldsField() As ExportDefinitionQueryViewField
    
    ''' <summary>
    ''' Holds children of the same type, so the tree is as deep as the XML; nothing here limits
    ''' depth or detects a node placed inside itself.
    ''' </summary>
    Private nodesField() As ExportDefinitionQueryViewNode
    
    Private queryViewParametersField As DataFormItem
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private tempTableNameField As String
    
    ''' <summary>
    ''' Each string initializer here equals the DefaultValue on its property. XmlSerializer omits an
    ''' attribute whose value equals that default and leaves the initializer in place when reading,
    ''' so the two must stay equal for a value to round-trip.
    ''' </summary>
    Private viewPathField As String = ""
    
    Private displayPathField As String = ""
    
    Private parentPathField As String = ""
    
    Private objectNameField As String = ""
    
    Private aliasNameField As String = ""
    
    ''' <summary>
    ''' Has no DefaultValue, so the attribute is written for every node whatever its value.
    ''' </summary>
    Private queryViewIDField As System.Guid
    
    Private numberToExportField As Integer
    
    ''' <summary>
    ''' Auto is both the initial value and the DefaultValue, so a node left at Auto emits no
    ''' Cardinality attribute and reads back as Auto.
    ''' </summary>
    Private cardinalityField As QueryViewRelationshipCardinalityType = QueryViewRelationshipCardinalityType.Auto
    
    Private columnHeaderAliasField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SortField() As ExportDefinitionSortField
        Get
            Return Me.sortFieldField
        End Get
        Set
            Me.sortFieldField = value
            Me.RaisePropertyChanged("SortField")
        End Set
    End Property
    
    ''' <summary>
    ''' Each item is written as a short "f" element inside a Fields wrapper; the item name is part
    ''' of the XML contract, so renaming it stops existing documents from matching.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property Fields() As ExportDefinitionQueryViewField()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
            Me.RaisePropertyChanged("Fields")
        End Set
    End Property
    
    ''' <summary>
    ''' Children are written as "n" elements, each carrying the full node layout again, including
    ''' its own Nodes array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("n")>  _
    Public Property Nodes() As ExportDefinitionQueryViewNode()
        Get
            Return Me.nodesField
        End Get
        Set
            Me.nodesField = value
            Me.RaisePropertyChanged("Nodes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property QueryViewParameters() As DataFormItem
        Get
            Return Me.queryViewParametersField
        End Get
        Set
            Me.queryViewParametersField = value
            Me.RaisePropertyChanged("QueryViewParameters")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    ''' <summary>
    ''' No initializer and no DefaultValue: a Nothing value is left out of the XML, and an empty
    ''' string is written as an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property TempTableName() As String
        Get
            Return Me.tempTableNameField
        End Get
        Set
            Me.tempTableNameField = value
            Me.RaisePropertyChanged("TempTableName")
        End Set
    End Property
    
    ''' <summary>
    ''' A string attribute; when it holds "" (the default) XmlSerializer writes nothing, and a
    ''' missing attribute on read keeps the "" initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ViewPath() As String
        Get
            Return Me.viewPathField
        End Get
        Set
            Me.viewPathField = value
            Me.RaisePropertyChanged("ViewPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DisplayPath() As String
        Get
            Return Me.displayPathField
        End Get
        Set
            Me.displayPathField = value
            Me.RaisePropertyChanged("DisplayPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ParentPath() As String
        Get
            Return Me.parentPathField
        End Get
        Set
            Me.parentPathField = value
            Me.RaisePropertyChanged("ParentPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AliasName() As String
        Get
            Return Me.aliasNameField
        End Get
        Set
            Me.aliasNameField = value
            Me.RaisePropertyChanged("AliasName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    ''' <summary>
    ''' No DefaultValue is declared, so even 0 is written out as NumberToExport="0".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NumberToExport() As Integer
        Get
            Return Me.numberToExportField
        End Get
        Set
            Me.numberToExportField = value
            Me.RaisePropertyChanged("NumberToExport")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(QueryViewRelationshipCardinalityType.Auto)>  _
    Public Property Cardinality() As QueryViewRelationshipCardinalityType
        Get
            Return Me.cardinalityField
        End Get
        Set
            Me.cardinalityField = value
            Me.RaisePropertyChanged("Cardinality")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ColumnHeaderAlias() As String
        Get
            Return Me.columnHeaderAliasField
        End Get
        Set
            Me.columnHeaderAliasField = value
            Me.RaisePropertyChanged("ColumnHeaderAlias")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared in this class, so it is raised only through RaisePropertyChanged; subclasses such
    ''' as AdHocQueryGroupFilterField reach it through that protected method.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent with no subscribers does nothing in Visual Basic, so no null check is needed. It
    ''' fires on every assignment, even when the new value equals the old one, and replacing an
    ''' array raises it while changing an element inside the array does not.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One criterion of an ad hoc query filter: the column it targets, the operator, the values to
''' match and flags for grouping and blanks. XmlInclude registers AdHocQueryGroupFilterField so a
''' FilterFields array may hold that subclass; it is then written with an xsi:type marker, and
''' without the registration XmlSerializer rejects the subclass instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGroupFilterField))>  _
Public Class AdHocQueryFilterField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private iDSetFieldInfoField As AdHocQueryIDSetFieldInfo
    
    ''' <summary>
    ''' No XmlArrayItem name is given for the three enum arrays, so each item element takes the enum
    ''' type's name, for example QueryDateFilterType.
    ''' </summary>
    Private dateFilterTypesField() As QueryDateFilterType
    
    Private fuzzyDateFilterTypesField() As QueryFuzzyDateFilterType
    
    Private monthDayFilterTypesField() As QueryMonthDayFilterType
    
    ''' <summary>
    ''' Values and TranslatedValues both use "v" item elements; nothing in the class ties their
    ''' lengths or order to each other.
    ''' </summary>
    Private valuesField() As String
    
    Private translatedValuesField() As String
    
    Private dataTypeField As FormFieldDataType
    
    Private objectNameField As String = ""
    
    Private columnNameField As String = ""
    
    Private parentPathField As String = ""
    
    Private displayPathField As String = ""
    
    Private isIDSetFieldField As Boolean = False
    
    ''' <summary>
    ''' IsEqualTo is the initial value and the DefaultValue, so an equality filter omits the
    ''' FilterOperator attribute entirely.
    ''' </summary>
    Private filterOperatorField As QueryOperatorType = QueryOperatorType.IsEqualTo
    
    ''' <summary>
    ''' Written with the full namespace because inside this class the bare name CompareType refers
    ''' to the property of that name, not to the enum; the same applies to AggregateType in the
    ''' subclass.
    ''' </summary>
    Private compareTypeField As CompareType = CustomEventManager.BBDorveTecWebSvc.CompareType.None
    
    Private useLeftParenthesisField As Boolean = False
    
    Private useRightParenthesisField As Boolean = False
    
    ''' <summary>
    ''' The paren flags and counts are stored independently; no code here checks that a flag agrees
    ''' with its count or that left and right parentheses balance across a filter list.
    ''' </summary>
    Private leftParenthesisCountField As Integer = 0
    
    Private rightParenthesisCountField As Integer = 0
    
    ''' <summary>
    ''' The one flag that starts True, matching DefaultValue(True). A field with IncludeBlanks True
    ''' writes no attribute, and one set to False writes IncludeBlanks="false"; if the initializer
    ''' were changed to False, an omitted attribute would read back as False and the True value
    ''' would be lost.
    ''' </summary>
    Private includeBlanksField As Boolean = True
    
    Private valueIsOutputFieldField As Boolean = False
    
    Private meetsAllCriteriaField As Boolean = False
    
    Private meetsNoneOfTheCriteriaField As Boolean = False
    
    Private meetsNoneOfTheCriteriaNotEqualToField As Boolean = False
    
    Private includeCurrentNodeField As Boolean = False
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property IDSetFieldInfo() As AdHocQueryIDSetFieldInfo
        Get
            Return Me.iDSetFieldInfoField
        End Get
        Set
            Me.iDSetFieldInfoField = value
            Me.RaisePropertyChanged("IDSetFieldInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property DateFilterTypes() As QueryDateFilterType()
        Get
            Return Me.dateFilterTypesField
        End Get
        Set
            Me.dateFilterTypesField = value
            Me.RaisePropertyChanged("DateFilterTypes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
    Public Property FuzzyDateFilterTypes() As QueryFuzzyDateFilterType()
        Get
            Return Me.fuzzyDateFilterTypesField
        End Get
        Set
            Me.fuzzyDateFilterTypesField = value
            Me.RaisePropertyChanged("FuzzyDateFilterTypes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
    Public Property MonthDayFilterTypes() As QueryMonthDayFilterType()
        Get
            Return Me.monthDayFilterTypesField
        End Get
        Set
            Me.monthDayFilterTypesField = value
            Me.RaisePropertyChanged("MonthDayFilterTypes")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
     System.Xml.Serialization.XmlArrayItemAttribute("v")>  _
    Public Property Values() As String()
        Get
            Return Me.valuesField
        End Get
        Set
            Me.valuesField = value
            Me.RaisePropertyChanged("Values")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("v")>  _
    Public Property TranslatedValues() As String()
        Get
            Return Me.translatedValuesField
        End Get
        Set
            Me.translatedValuesField = value
            Me.RaisePropertyChanged("TranslatedValues")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property DataType() As FormFieldDataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
            Me.RaisePropertyChanged("DataType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ObjectName() As String
        Get
            Return Me.objectNameField
        End Get
        Set
            Me.objectNameField = value
            Me.RaisePropertyChanged("ObjectName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ParentPath() As String
        Get
            Return Me.parentPathField
        End Get
        Set
            Me.parentPathField = value
            Me.RaisePropertyChanged("ParentPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DisplayPath() As String
        Get
            Return Me.displayPathField
        End Get
        Set
            Me.displayPathField = value
            Me.RaisePropertyChanged("DisplayPath")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property IsIDSetField() As Boolean
        Get
            Return Me.isIDSetFieldField
        End Get
        Set
            Me.isIDSetFieldField = value
            Me.RaisePropertyChanged("IsIDSetField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(QueryOperatorType.IsEqualTo)>  _
    Public Property FilterOperator() As QueryOperatorType
        Get
            Return Me.filterOperatorField
        End Get
        Set
            Me.filterOperatorField = value
            Me.RaisePropertyChanged("FilterOperator")
        End Set
    End Property
    
    ''' <summary>
    ''' The default names the enum through its full namespace for the same reason as the field
    ''' initializer, since the property itself is called CompareType.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CustomEventManager.BBDorveTecWebSvc.CompareType.None)>  _
    Public Property CompareType() As CompareType
        Get
            Return Me.compareTypeField
        End Get
        Set
            Me.compareTypeField = value
            Me.RaisePropertyChanged("CompareType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property UseLeftParenthesis() As Boolean
        Get
            Return Me.useLeftParenthesisField
        End Get
        Set
            Me.useLeftParenthesisField = value
            Me.RaisePropertyChanged("UseLeftParenthesis")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property UseRightParenthesis() As Boolean
        Get
            Return Me.useRightParenthesisField
        End Get
        Set
            Me.useRightParenthesisField = value
            Me.RaisePropertyChanged("UseRightParenthesis")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property LeftParenthesisCount() As Integer
        Get
            Return Me.leftParenthesisCountField
        End Get
        Set
            Me.leftParenthesisCountField = value
            Me.RaisePropertyChanged("LeftParenthesisCount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property RightParenthesisCount() As Integer
        Get
            Return Me.rightParenthesisCountField
        End Get
        Set
            Me.rightParenthesisCountField = value
            Me.RaisePropertyChanged("RightParenthesisCount")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property IncludeBlanks() As Boolean
        Get
            Return Me.includeBlanksField
        End Get
        Set
            Me.includeBlanksField = value
            Me.RaisePropertyChanged("IncludeBlanks")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property ValueIsOutputField() As Boolean
        Get
            Return Me.valueIsOutputFieldField
        End Get
        Set
            Me.valueIsOutputFieldField = value
            Me.RaisePropertyChanged("ValueIsOutputField")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property MeetsAllCriteria() As Boolean
        Get
            Return Me.meetsAllCriteriaField
        End Get
        Set
            Me.meetsAllCriteriaField = value
            Me.RaisePropertyChanged("MeetsAllCriteria")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property MeetsNoneOfTheCriteria() As Boolean
        Get
            Return Me.meetsNoneOfTheCriteriaField
        End Get
        Set
            Me.meetsNoneOfTheCriteriaField = value
            Me.RaisePropertyChanged("MeetsNoneOfTheCriteria")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property MeetsNoneOfTheCriteriaNotEqualTo() As Boolean
        Get
            Return Me.meetsNoneOfTheCriteriaNotEqualToField
        End Get
        Set
            Me.meetsNoneOfTheCriteriaNotEqualToField = value
            Me.RaisePropertyChanged("MeetsNoneOfTheCriteriaNotEqualTo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property IncludeCurrentNode() As Boolean
        Get
            Return Me.includeCurrentNodeField
        End Get
        Set
            Me.includeCurrentNodeField = value
            Me.RaisePropertyChanged("IncludeCurrentNode")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so the group subclass, which declares no event of its own, can raise this class's
    ''' PropertyChanged from its AggregateType setter.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A filter criterion that also carries an aggregate kind; every other member, the event included,
''' comes from AdHocQueryFilterField.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryGroupFilterField
    Inherits AdHocQueryFilterField
    
    ''' <summary>
    ''' None is both the initializer and the DefaultValue, so a group filter without an aggregate
    ''' serializes like a plain filter plus its xsi:type marker.
    ''' </summary>
    Private aggregateTypeField As AggregateType = CustomEventManager.BBDorveTecWebSvc.AggregateType.None
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(CustomEventManager.BBDorveTecWebSvc.AggregateType.None)>  _
    Public Property AggregateType() As AggregateType
        Get
            Return Me.aggregateTypeField
        End Get
        Set
            Me.aggregateTypeField = value
            Me.RaisePropertyChanged("AggregateType")
        End Set
    End Property
End Class

''' <summary>
''' A saved export definition: the description, the root of the query-view tree, output column
''' metadata, header options and audit data. Element members hold Order 0 to 2 and every other
''' member is an attribute, so adding an element means extending that sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private descriptionField As String = ""
    
    Private rootNodeField As ExportDefinitionQueryViewNode
    
    Private outputColumnMetadataField As ExportDefinitionOutputMetadataNode
    
    Private lockFieldsField As Boolean = False
    
    Private siteIDField As System.Guid
    
    Private isSystemField As Boolean = False
    
    Private useFieldNamesForOneToOneColumnHeadersField As Boolean = False
    
    ''' <summary>
    ''' Starts True to match DefaultValue(True); keeping them equal keeps an omitted attribute
    ''' meaning True when read back.
    ''' </summary>
    Private useShortColumnHeadersField As Boolean = True
    
    Private idField As System.Guid
    
    Private addedByUserNameField As String = ""
    
    Private changedByIDField As System.Guid
    
    ''' <summary>
    ''' No initializer or DefaultValue, so it stays Nothing until set, and a Nothing attribute is
    ''' simply not written.
    ''' </summary>
    Private recordTypeField As String
    
    Private addedByIDField As System.Guid
    
    ''' <summary>
    ''' Both dates start at DateTime.MinValue, which equals the "0001-01-01T00:00:00" DefaultValue
    ''' on their properties, so an unset date is omitted from the XML.
    ''' </summary>
    Private dateChangedField As System.DateTime = #1/1/0001 12:00:00 AM#
    
    Private nameField As String = ""
    
    Private changedByUserNameField As String = ""
    
    Private dateAddedField As System.DateTime = #1/1/0001 12:00:00 AM#
    
    ''' <summary>
    ''' Description is an element rather than an attribute yet still declares DefaultValue(""), so
    ''' an empty description writes no Description element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    ''' <summary>
    ''' Top of the node tree; the whole export layout is reached from here through Nodes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RootNode() As ExportDefinitionQueryViewNode
        Get
            Return Me.rootNodeField
        End Get
        Set
            Me.rootNodeField = value
            Me.RaisePropertyChanged("RootNode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property OutputColumnMetadata() As ExportDefinitionOutputMetadataNode
        Get
            Return Me.outputColumnMetadataField
        End Get
        Set
            Me.outputColumnMetadataField = value
            Me.RaisePropertyChanged("OutputColumnMetadata")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property LockFields() As Boolean
        Get
            Return Me.lockFieldsField
        End Get
        Set
            Me.lockFieldsField = value
            Me.RaisePropertyChanged("LockFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SiteID() As System.Guid
        Get
            Return Me.siteIDField
        End Get
        Set
            Me.siteIDField = value
            Me.RaisePropertyChanged("SiteID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property IsSystem() As Boolean
        Get
            Return Me.isSystemField
        End Get
        Set
            Me.isSystemField = value
            Me.RaisePropertyChanged("IsSystem")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(False)>  _
    Public Property UseFieldNamesForOneToOneColumnHeaders() As Boolean
        Get
            Return Me.useFieldNamesForOneToOneColumnHeadersField
        End Get
        Set
            Me.useFieldNamesForOneToOneColumnHeadersField = value
            Me.RaisePropertyChanged("UseFieldNamesForOneToOneColumnHeaders")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(True)>  _
    Public Property UseShortColumnHeaders() As Boolean
        Get
            Return Me.useShortColumnHeadersField
        End Get
        Set
            Me.useShortColumnHeadersField = value
            Me.RaisePropertyChanged("UseShortColumnHeaders")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property AddedByUserName() As String
        Get
            Return Me.addedByUserNameField
        End Get
        Set
            Me.addedByUserNameField = value
            Me.RaisePropertyChanged("AddedByUserName")
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecordType() As String
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
            Me.RaisePropertyChanged("RecordType")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' DefaultValue is given as a type plus string and converted to a Date, so the string must stay
    ''' in a form that Date conversion accepts or the default comparison stops working.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
    Public Property DateChanged() As Date
        Get
            Return Me.dateChangedField
        End Get
        Set
            Me.dateChangedField = value
            Me.RaisePropertyChanged("DateChanged")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ChangedByUserName() As String
        Get
            Return Me.changedByUserNameField
        End Get
        Set
            Me.changedByUserNameField = value
            Me.RaisePropertyChanged("ChangedByUserName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "0001-01-01T00:00:00")>  _
    Public Property DateAdded() As Date
        Get
            Return Me.dateAddedField
        End Get
        Set
            Me.dateAddedField = value
            Me.RaisePropertyChanged("DateAdded")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply to loading an export definition: the definition, the query-view tree nodes it uses and a
''' flag for a view data form. Members are elements ordered 0 to 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private exportDefinitionField As ExportDefinition
    
    Private queryNodesUsedField() As QueryViewTreeNode
    
    Private hasViewDataformField As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExportDefinition() As ExportDefinition
        Get
            Return Me.exportDefinitionField
        End Get
        Set
            Me.exportDefinitionField = value
            Me.RaisePropertyChanged("ExportDefinition")
        End Set
    End Property
    
    ''' <summary>
    ''' Items carry no XmlArrayItem name, so each is written as a QueryViewTreeNode element inside
    ''' the QueryNodesUsed wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
    Public Property QueryNodesUsed() As QueryViewTreeNode()
        Get
            Return Me.queryNodesUsedField
        End Get
        Set
            Me.queryNodesUsedField = value
            Me.RaisePropertyChanged("QueryNodesUsed")
        End Set
    End Property
    
    ''' <summary>
    ''' A non-nullable Boolean element with no default, so it is always written, False included.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property HasViewDataform() As Boolean
        Get
            Return Me.hasViewDataformField
        End Get
        Set
            Me.hasViewDataformField = value
            Me.RaisePropertyChanged("HasViewDataform")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Reply that carries only the Guid looked up by name, as a single ID element; the Guid is written
''' whatever its value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ExportDefinitionGetIDByNameReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
