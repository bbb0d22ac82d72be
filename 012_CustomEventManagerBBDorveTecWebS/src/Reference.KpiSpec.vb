' Defines the XmlSerializer object model for three kinds of catalog item: performance indicators,
' simple lookup lists and page layouts, along with the nested parts each of them holds. Each
' public property wraps one private field, and its attributes decide whether the value is written
' as an ordered child element or as an unordered attribute, and which namespace qualifies it.
' XmlSerializer is the main caller: reading a document runs the setters in document order, and
' writing runs the getters. Every setter stores the value and then raises PropertyChanged with the
' property's name, and no setter checks or transforms the value. Some optional values are
' controlled by a DefaultValue, which suppresses a value equal to the default, or by a companion
' Specified flag that must be True for the value to be written.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' KpiSpec is the wire form of a performance-indicator catalog item in the bb_dorvetec_kpi
    ''' namespace. Child elements are written in their Order sequence, 0 to 3. Attributes carry
    ''' no order. A new element needs an Order too, because XmlSerializer rejects a type where
    ''' only some elements are ordered.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    ''' <summary>
    ''' Holds whichever implementation was read or assigned. Item's attributes map the runtime type
    ''' to an element name, so apart from Nothing only a KpiStoredProcedure or a
    ''' CLRCatalogImplementation can be written.
    ''' </summary>
    Private itemField As Object
    
    Private kpiFormDefinitionField As KpiFormDefinition
    
    Private detailedDescriptionField As String
    
    Private uIFolderField As String
    
    Private securityUIFolderField As String
    
    Private goalTypeField As KpiGoalType
    
    Private contextRecordTypeField As String
    
    Private contextRecordIDParameterField As String
    
    ''' <summary>
    ''' Byte, so the range is 0 to 255. Whether the value is written depends on
    ''' decimalPlacesFieldSpecified, not on the value itself.
    ''' </summary>
    Private decimalPlacesField As Byte
    
    ''' <summary>
    ''' Starts False, so a new object omits DecimalPlaces until a caller sets the flag.
    ''' XmlSerializer sets it to True when a document it reads contains the attribute.
    ''' </summary>
    Private decimalPlacesFieldSpecified As Boolean
    
    ''' <summary>
    ''' The initializer matches the DefaultValue(false) on UseTimePrecision. A false value is never
    ''' written, and a missing attribute on read leaves false, so a round trip keeps the value only
    ''' while these two agree.
    ''' </summary>
    Private useTimePrecisionField As Boolean = false
    
    Private hasSiteFilterField As Boolean = false
    
    ''' <summary>
    ''' Starts as "" to match DefaultValue(""), so a new object writes no NameResourceKey attribute.
    ''' Nothing is also omitted on write, but reading a document without the attribute leaves ""
    ''' rather than Nothing.
    ''' </summary>
    Private nameResourceKeyField As String = ""
    
    Private descriptionResourceKeyField As String = ""
    
    ''' <summary>
    ''' Order 0 makes ResourceFile the first child element this class writes, and a Nothing value
    ''' writes no element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            ' The event is raised after the field is updated, so a handler that reads ResourceFile
            ' sees the new value. It is raised even when the assigned value equals the old one.
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    ''' <summary>
    ''' Both choices share Order 1 because they fill one slot. A KpiStoredProcedure is written as
    ''' SpImplementation and a CLRCatalogImplementation as ClrImplementation, and on read the
    ''' element name picks the type. Under Option Strict On, callers must cast the Object result;
    ''' for example, TryCast(spec.Item, KpiStoredProcedure) gives Nothing when a CLR implementation
    ''' was read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SpImplementation", GetType(KpiStoredProcedure), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("ClrImplementation", GetType(CLRCatalogImplementation), Order:=1)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' No type check happens here, so a value of an unlisted type is accepted now and fails
            ' only when the object is serialized.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Written after the implementation element. A missing KpiFormDefinition element on read leaves
    ''' this property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property KpiFormDefinition() As KpiFormDefinition
        Get
            Return Me.kpiFormDefinitionField
        End Get
        Set
            Me.kpiFormDefinitionField = value
            Me.RaisePropertyChanged("KpiFormDefinition")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 3 is the highest in this class, so DetailedDescription is the last child element
    ''' written. A Nothing string writes no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DetailedDescription() As String
        Get
            Return Me.detailedDescriptionField
        End Get
        Set
            Me.detailedDescriptionField = value
            Me.RaisePropertyChanged("DetailedDescription")
        End Set
    End Property
    
    ''' <summary>
    ''' Plain unqualified attribute. A Nothing value writes no UIFolder attribute, and reading a
    ''' document without it leaves the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UIFolder() As String
        Get
            Return Me.uIFolderField
        End Get
        Set
            Me.uIFolderField = value
            Me.RaisePropertyChanged("UIFolder")
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other attributes, this one is qualified in bb_dorvetec_commontypes, so it is
    ''' written with a namespace prefix. A reader that looks for an unprefixed SecurityUIFolder
    ''' will not find it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")>  _
    Public Property SecurityUIFolder() As String
        Get
            Return Me.securityUIFolderField
        End Get
        Set
            Me.securityUIFolderField = value
            Me.RaisePropertyChanged("SecurityUIFolder")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' The serializer links ContextRecordType and ContextRecordIDParameter in no way, so it fills
    ''' or omits each attribute independently.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ContextRecordIDParameter() As String
        Get
            Return Me.contextRecordIDParameterField
        End Get
        Set
            Me.contextRecordIDParameterField = value
            Me.RaisePropertyChanged("ContextRecordIDParameter")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting DecimalPlaces alone does not write it; DecimalPlacesSpecified must also be True. For
    ''' example, DecimalPlaces = 2 with the flag False writes no DecimalPlaces attribute, and
    ''' reading that output back gives 0.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DecimalPlaces() As Byte
        Get
            Return Me.decimalPlacesField
        End Get
        Set
            Me.decimalPlacesField = value
            Me.RaisePropertyChanged("DecimalPlaces")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer pairs it with DecimalPlaces by
    ''' the "Specified" suffix on the name, so renaming either property breaks the pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DecimalPlacesSpecified() As Boolean
        Get
            Return Me.decimalPlacesFieldSpecified
        End Get
        Set
            Me.decimalPlacesFieldSpecified = value
            Me.RaisePropertyChanged("DecimalPlacesSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' With DefaultValue(false), only a True value reaches the XML, as UseTimePrecision="true".
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UseTimePrecision() As Boolean
        Get
            Return Me.useTimePrecisionField
        End Get
        Set
            Me.useTimePrecisionField = value
            Me.RaisePropertyChanged("UseTimePrecision")
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as UseTimePrecision: HasSiteFilter appears in the XML only when True.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HasSiteFilter() As Boolean
        Get
            Return Me.hasSiteFilterField
        End Get
        Set
            Me.hasSiteFilterField = value
            Me.RaisePropertyChanged("HasSiteFilter")
        End Set
    End Property
    
    ''' <summary>
    ''' The order of the two attributes on this property has no effect; DefaultValue("") still
    ''' suppresses an empty NameResourceKey.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property NameResourceKey() As String
        Get
            Return Me.nameResourceKeyField
        End Get
        Set
            Me.nameResourceKeyField = value
            Me.RaisePropertyChanged("NameResourceKey")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DescriptionResourceKey() As String
        Get
            Return Me.descriptionResourceKeyField
        End Get
        Set
            Me.descriptionResourceKeyField = value
            Me.RaisePropertyChanged("DescriptionResourceKey")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiStoredProcedure
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This array has no initializer, so it stays Nothing until it is assigned or read. Nothing
    ''' writes no IDSetExtensibility wrapper, while a zero-length array writes an empty wrapper
    ''' element.
    ''' </summary>
    Private iDSetExtensibilityField() As IDSetJoin
    
    Private kpiValueProcedureField As KpiValueProcedureDescriptor
    
    Private goalValueProcedureField As GoalValueProcedureDescriptor
    
    ''' <summary>
    ''' XmlArray writes one IDSetExtensibility wrapper with a child element per IDSetJoin.
    ''' IsNullable:=false means items are not written with xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property IDSetExtensibility() As IDSetJoin()
        Get
            Return Me.iDSetExtensibilityField
        End Get
        Set
            Me.iDSetExtensibilityField = value
            Me.RaisePropertyChanged("IDSetExtensibility")
        End Set
    End Property
    
    ''' <summary>
    ''' KpiValueProcedure and GoalValueProcedure follow the wrapper at Orders 1 and 2, and either
    ''' may be Nothing, which omits its element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property KpiValueProcedure() As KpiValueProcedureDescriptor
        Get
            Return Me.kpiValueProcedureField
        End Get
        Set
            Me.kpiValueProcedureField = value
            Me.RaisePropertyChanged("KpiValueProcedure")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property GoalValueProcedure() As GoalValueProcedureDescriptor
        Get
            Return Me.goalValueProcedureField
        End Get
        Set
            Me.goalValueProcedureField = value
            Me.RaisePropertyChanged("GoalValueProcedure")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared here because this class derives from Object, not CatalogBase. Each nested
    ''' descriptor class below repeats the same event and raiser.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so a subclass or another partial part can raise the event for a property it adds.
    ''' RaiseEvent does nothing when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiValueProcedureDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This array is separate from KpiStoredProcedure.IDSetExtensibility. It is serialized inside
    ''' the KpiValueProcedure element, not beside it.
    ''' </summary>
    Private iDSetExtensibilityField() As IDSetJoin
    
    Private createProcedureSqlField As String
    
    Private spNameField As String
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property IDSetExtensibility() As IDSetJoin()
        Get
            Return Me.iDSetExtensibilityField
        End Get
        Set
            Me.iDSetExtensibilityField = value
            Me.RaisePropertyChanged("IDSetExtensibility")
        End Set
    End Property
    
    ''' <summary>
    ''' CreateProcedureSql is Order 1 here but Order 0 in GoalValueProcedureDescriptor, because this
    ''' class writes its IDSetExtensibility wrapper first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property CreateProcedureSql() As String
        Get
            Return Me.createProcedureSqlField
        End Get
        Set
            Me.createProcedureSqlField = value
            Me.RaisePropertyChanged("CreateProcedureSql")
        End Set
    End Property
    
    ''' <summary>
    ''' SpName becomes an attribute of the KpiValueProcedure element. Nothing here compares it with
    ''' the procedure text in CreateProcedureSql.
    ''' </summary>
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class GoalValueProcedureDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Mirrors KpiValueProcedureDescriptor without the IDSetExtensibility array, so
    ''' CreateProcedureSql is this class's only child element.
    ''' </summary>
    Private createProcedureSqlField As String
    
    Private spNameField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateProcedureSql() As String
        Get
            Return Me.createProcedureSqlField
        End Get
        Set
            Me.createProcedureSqlField = value
            Me.RaisePropertyChanged("CreateProcedureSql")
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute of the GoalValueProcedure element; a Nothing value omits it.
    ''' </summary>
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_kpi")>  _
Partial Public Class KpiFormDefinition
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' Plain unqualified attribute of the KpiFormDefinition element; a Nothing value writes no
    ''' CurrencyFieldID attribute.
    ''' </summary>
    Private currencyFieldIDField As String
    
    ''' <summary>
    ''' FormMetaData is qualified in bb_dorvetec_commontypes, not in this class's bb_dorvetec_kpi
    ''' namespace. Changing the namespace breaks the match on read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CurrencyFieldID() As String
        Get
            Return Me.currencyFieldIDField
        End Get
        Set
            Me.currencyFieldIDField = value
            Me.RaisePropertyChanged("CurrencyFieldID")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Partial Public Class SimpleDataListSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' SimpleDataListSpec is the wire form of a lookup list in the bb_dorvetec_simpledatalist
    ''' namespace. Its elements follow Order 0 to 3.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Each object-typed child starts as Nothing, and XmlSerializer writes no element for a Nothing
    ''' child.
    ''' </summary>
    Private lookupViewField As SimpleDataListLookupView
    
    Private parametersField As SimpleDataListParameterInfo
    
    Private siteSecurityField As SimpleDataListSpecSiteSecurity
    
    ''' <summary>
    ''' Guid is a value type with no Specified flag and no DefaultValue, so TranslationFunctionID is
    ''' written on every serialized SimpleDataListSpec, even when it was never assigned.
    ''' </summary>
    Private translationFunctionIDField As System.Guid
    
    Private defaultImageKeyField As String
    
    Private noSecurityRequiredField As Boolean = false
    
    Private nameUIOverrideField As String = ""
    
    ''' <summary>
    ''' Same choice pattern as KpiSpec.Item, here at Order 0: an SPCatalogImplementation is written
    ''' as SPSimpleList and a CLRCatalogImplementation as CLRSimpleList. The same
    ''' CLRCatalogImplementation type is named ClrImplementation inside KpiSpec, so the element name
    ''' depends on the containing class, not on the object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SPSimpleList", GetType(SPCatalogImplementation), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("CLRSimpleList", GetType(CLRCatalogImplementation), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property LookupView() As SimpleDataListLookupView
        Get
            Return Me.lookupViewField
        End Get
        Set
            Me.lookupViewField = value
            Me.RaisePropertyChanged("LookupView")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Parameters() As SimpleDataListParameterInfo
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' Last ordered element; when present, its TableName and ColumnName travel as attributes of the
    ''' SiteSecurity element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SiteSecurity() As SimpleDataListSpecSiteSecurity
        Get
            Return Me.siteSecurityField
        End Get
        Set
            Me.siteSecurityField = value
            Me.RaisePropertyChanged("SiteSecurity")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TranslationFunctionID() As System.Guid
        Get
            Return Me.translationFunctionIDField
        End Get
        Set
            Me.translationFunctionIDField = value
            Me.RaisePropertyChanged("TranslationFunctionID")
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing value writes no DefaultImageKey attribute, and no default is applied on read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DefaultImageKey() As String
        Get
            Return Me.defaultImageKeyField
        End Get
        Set
            Me.defaultImageKeyField = value
            Me.RaisePropertyChanged("DefaultImageKey")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NoSecurityRequired() As Boolean
        Get
            Return Me.noSecurityRequiredField
        End Get
        Set
            Me.noSecurityRequiredField = value
            Me.RaisePropertyChanged("NoSecurityRequired")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Partial Public Class SimpleDataListLookupView
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private viewSQLField As String
    
    Private viewNameField As String
    
    ''' <summary>
    ''' The initializer matches DefaultValue(false), so only IsExternalView="true" is written.
    ''' </summary>
    Private isExternalViewField As Boolean = false
    
    ''' <summary>
    ''' ViewSQL is the only child element of the lookup view; ViewName and IsExternalView are
    ''' attributes on the same element. A Nothing ViewSQL writes an empty LookupView element apart
    ''' from its attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ViewSQL() As String
        Get
            Return Me.viewSQLField
        End Get
        Set
            Me.viewSQLField = value
            Me.RaisePropertyChanged("ViewSQL")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ViewName() As String
        Get
            Return Me.viewNameField
        End Get
        Set
            Me.viewNameField = value
            Me.RaisePropertyChanged("ViewName")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsExternalView() As Boolean
        Get
            Return Me.isExternalViewField
        End Get
        Set
            Me.isExternalViewField = value
            Me.RaisePropertyChanged("IsExternalView")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Partial Public Class SimpleDataListParameterInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private formMetaDataField As FormMetaData
    
    ''' <summary>
    ''' Qualified in bb_dorvetec_commontypes, like KpiFormDefinition.FormMetaData, rather than in
    ''' bb_dorvetec_simpledatalist.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes", Order:=0)>  _
    Public Property FormMetaData() As FormMetaData
        Get
            Return Me.formMetaDataField
        End Get
        Set
            Me.formMetaDataField = value
            Me.RaisePropertyChanged("FormMetaData")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by the FormMetaData setter both on assignment and when XmlSerializer fills the
    ''' property during a read.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_simpledatalist")>  _
Partial Public Class SimpleDataListSpecSiteSecurity
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both members are attributes, so SiteSecurity has no child elements and none of its
    ''' properties needs an Order.
    ''' </summary>
    Private tableNameField As String
    
    Private columnNameField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TableName() As String
        Get
            Return Me.tableNameField
        End Get
        Set
            Me.tableNameField = value
            Me.RaisePropertyChanged("TableName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ColumnName() As String
        Get
            Return Me.columnNameField
        End Get
        Set
            Me.columnNameField = value
            Me.RaisePropertyChanged("ColumnName")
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_pagedefinition")>  _
Partial Public Class PageDefinitionSpec
    Inherits CatalogBase
    
    ''' <summary>
    ''' PageDefinitionSpec is the wire form of a page layout in the bb_dorvetec_pagedefinition
    ''' namespace. Its elements follow Order 0 to 9. Any element added in between needs the
    ''' later Order values shifted.
    ''' </summary>
    Private resourceFileField As ComponentIdentifier
    
    Private pageNavigationTreeField As PageNavigationTree
    
    ''' <summary>
    ''' Array fields here start as Nothing. A Nothing array writes no wrapper, while a zero-length
    ''' array writes an empty one.
    ''' </summary>
    Private dockedSectionsField() As DockedPageSection
    
    Private pageHeaderField As PageHeader
    
    Private summarySectionField As SectionType
    
    Private tabsField() As PageTab
    
    Private pageActionGroupsField() As PageActionGroup
    
    Private helpKeyField As String
    
    Private alterExistingPagesField As AlterExistingPagesDescriptor
    
    Private pageExpressionFormsField() As PageExpressionForm
    
    ''' <summary>
    ''' Like TranslationFunctionID, this Guid has no Specified flag or DefaultValue, so
    ''' ExpressionDataFormID is written on every serialization.
    ''' </summary>
    Private expressionDataFormIDField As System.Guid
    
    Private contextRecordTypeField As String
    
    ''' <summary>
    ''' Initialized to false to match DefaultValue(false), so the attribute appears only when True.
    ''' </summary>
    Private allowNonExistentFeaturesField As Boolean = false
    
    Private autoGenerateKpiActionsField As Boolean = false
    
    ''' <summary>
    ''' The only Boolean here that defaults to true. IsCustomizable is omitted while True, so a
    ''' document without it reads back as customizable, and only IsCustomizable="false" is ever
    ''' written.
    ''' </summary>
    Private isCustomizableField As Boolean = true
    
    ''' <summary>
    ''' A String, not a Boolean, with default text "false". Any text is accepted, and only a value
    ''' exactly equal to "false" is left out on write, so "False" or "0" is still written.
    ''' </summary>
    Private hideExplorerBarField As String = "false"
    
    Private nameUIOverrideField As String = ""
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ResourceFile() As ComponentIdentifier
        Get
            Return Me.resourceFileField
        End Get
        Set
            Me.resourceFileField = value
            Me.RaisePropertyChanged("ResourceFile")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PageNavigationTree() As PageNavigationTree
        Get
            Return Me.pageNavigationTreeField
        End Get
        Set
            Me.pageNavigationTreeField = value
            Me.RaisePropertyChanged("PageNavigationTree")
        End Set
    End Property
    
    ''' <summary>
    ''' At Order 2, XmlArray writes a DockedSections wrapper with one child per item, named by the
    ''' item type's own XML name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property DockedSections() As DockedPageSection()
        Get
            Return Me.dockedSectionsField
        End Get
        Set
            Me.dockedSectionsField = value
            Me.RaisePropertyChanged("DockedSections")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property PageHeader() As PageHeader
        Get
            Return Me.pageHeaderField
        End Get
        Set
            Me.pageHeaderField = value
            Me.RaisePropertyChanged("PageHeader")
        End Set
    End Property
    
    ''' <summary>
    ''' The SummarySection element's content is laid out by the SectionType class, and Nothing omits
    ''' the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SummarySection() As SectionType
        Get
            Return Me.summarySectionField
        End Get
        Set
            Me.summarySectionField = value
            Me.RaisePropertyChanged("SummarySection")
        End Set
    End Property
    
    ''' <summary>
    ''' The item name "Tab" overrides the type's name, so two tabs are written as a Tabs wrapper
    ''' holding two Tab elements rather than PageTab elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Tab", IsNullable:=false)>  _
    Public Property Tabs() As PageTab()
        Get
            Return Me.tabsField
        End Get
        Set
            Me.tabsField = value
            Me.RaisePropertyChanged("Tabs")
        End Set
    End Property
    
    ''' <summary>
    ''' Like DockedSections, the items keep their type's XML name inside a PageActionGroups wrapper
    ''' at Order 6.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property PageActionGroups() As PageActionGroup()
        Get
            Return Me.pageActionGroupsField
        End Get
        Set
            Me.pageActionGroupsField = value
            Me.RaisePropertyChanged("PageActionGroups")
        End Set
    End Property
    
    ''' <summary>
    ''' HelpKey is a text element, not an attribute, placed at Order 7 between the array wrappers
    ''' and AlterExistingPages.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property HelpKey() As String
        Get
            Return Me.helpKeyField
        End Get
        Set
            Me.helpKeyField = value
            Me.RaisePropertyChanged("HelpKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property AlterExistingPages() As AlterExistingPagesDescriptor
        Get
            Return Me.alterExistingPagesField
        End Get
        Set
            Me.alterExistingPagesField = value
            Me.RaisePropertyChanged("AlterExistingPages")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 9 makes PageExpressionForms the last child element of a page definition. An element
    ''' added after it would take Order 10.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=9),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property PageExpressionForms() As PageExpressionForm()
        Get
            Return Me.pageExpressionFormsField
        End Get
        Set
            Me.pageExpressionFormsField = value
            Me.RaisePropertyChanged("PageExpressionForms")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ExpressionDataFormID() As System.Guid
        Get
            Return Me.expressionDataFormIDField
        End Get
        Set
            Me.expressionDataFormIDField = value
            Me.RaisePropertyChanged("ExpressionDataFormID")
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Only True is written, as AllowNonExistentFeatures="true".
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AllowNonExistentFeatures() As Boolean
        Get
            Return Me.allowNonExistentFeaturesField
        End Get
        Set
            Me.allowNonExistentFeaturesField = value
            Me.RaisePropertyChanged("AllowNonExistentFeatures")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(false),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AutoGenerateKpiActions() As Boolean
        Get
            Return Me.autoGenerateKpiActionsField
        End Get
        Set
            Me.autoGenerateKpiActionsField = value
            Me.RaisePropertyChanged("AutoGenerateKpiActions")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(true),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IsCustomizable() As Boolean
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
            Me.RaisePropertyChanged("IsCustomizable")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("false")>  _
    Public Property HideExplorerBar() As String
        Get
            Return Me.hideExplorerBarField
        End Get
        Set
            Me.hideExplorerBarField = value
            Me.RaisePropertyChanged("HideExplorerBar")
        End Set
    End Property
    
    <System.ComponentModel.DefaultValueAttribute(""),  _
     System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NameUIOverride() As String
        Get
            Return Me.nameUIOverrideField
        End Get
        Set
            Me.nameUIOverrideField = value
            ' As in every setter here, the event carries a literal property name, so renaming
            ' NameUIOverride means changing this string too, or listeners that filter by name stop
            ' matching.
            Me.RaisePropertyChanged("NameUIOverride")
        End Set
    End Property
End Class
