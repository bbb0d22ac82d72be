''' <summary>
''' XmlSerializer can read or write a derived catalog type through CatalogBase only if that type
''' is listed in an XmlInclude here. A new spec type also needs a branch in CatalogType and a
''' Case in FriendlyNameForType, or it falls back to the defaults at the end of each.
''' </summary>
<System.Serializable(), _
 System.Xml.Serialization.XmlInclude(GetType(BatchTypeExtensionSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(EditDataFormTemplateSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(FunctionalAreaSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(PackageSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(PageDefinitionSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(QueryViewSpecExtension)), _
 System.Xml.Serialization.XmlInclude(GetType(QueryViewSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(ReportSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SearchListSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SimpleDataListSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SmartQuerySpec)), _
 System.Xml.Serialization.XmlInclude(GetType(TableSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(TableSpecExtension)), _
 System.Xml.Serialization.XmlInclude(GetType(SQLFunctionSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SQLStoredProcedureSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(TaskSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(TranslationFunctionSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(ViewDataFormTemplateSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(DataListSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(IDMapperSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(BusinessProcessSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(RecordOperationSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(FlashDashSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(KpiSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(MergeTaskSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SmartFieldSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(GlobalChangeSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(WebDashboardPageSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SystemPrivilegeSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(ConfigurationDataSpec)), _
 System.Xml.Serialization.XmlType(Namespace:="bb_dorvetec_commontypes"), _
 System.Xml.Serialization.XmlInclude(GetType(MapEntitySpec)), _
 System.Xml.Serialization.XmlInclude(GetType(DataFormAddInSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(WorkflowSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(CustomUIModelMetadata)), _
 System.Xml.Serialization.XmlInclude(GetType(CalendarSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(WebPageModelSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(RelationshipMapSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(UIWidgetSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(WorkflowInboxSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(SQLViewSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(TaskWizardSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(FeatureGroupSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(BatchTypeAddInSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(BatchTypeSpec)), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.Xml.Serialization.XmlInclude(GetType(AddDataFormTemplateSpec)), _
 System.Xml.Serialization.XmlInclude(GetType(CodeTableSpec))> _
Public MustInherit Class CatalogBase

    ''' <summary>
    ''' Written as a DependencyList element that wraps one Dependency element per entry. Because
    ''' IsNullable is False, an entry that is Nothing is left out on write rather than written as a
    ''' nil element. After deserialization the field is Nothing when the wrapper element was absent,
    ''' so any loop over it must allow for that; an empty wrapper gives an empty array instead.
    ''' </summary>
    <Xml.Serialization.XmlArrayItemAttribute("Dependency", IsNullable:=False)> _
    Public DependencyList As SpecDependency()
    ''' <summary>
    ''' No item name is given here, so each entry is written as an element named after its type,
    ''' ImpliedSecurity, inside an ImpliedSecurityList wrapper. The same rules hold as for
    ''' DependencyList: entries that are Nothing are skipped on write, and a missing wrapper leaves
    ''' the field Nothing.
    ''' </summary>
    <Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public ImpliedSecurityList As ImpliedSecurity()
    ''' <summary>
    ''' This is a single child element named after the field. It has no XML attribute, so it is left
    ''' out of the output when Nothing and stays Nothing when the element is missing on read.
    ''' </summary>
    Public MetaTags As MetaTags
    ''' <summary>
    ''' The field name, not the type name InstalledProductsType, sets the element name
    ''' InstalledProductList. Nothing is handled the same way as for MetaTags.
    ''' </summary>
    Public InstalledProductList As InstalledProductsType

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
    Public ID As Guid

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
    Public Name As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
    Public Description As String

    ''' <remarks/>
    <Xml.Serialization.XmlAttributeAttribute()> _
    Public Author As String

    ''' <summary>
    ''' XmlSerializer needs a parameterless constructor to create instances. Subclasses set
    ''' their field defaults in their own constructors, as CalendarSpec does.
    ''' </summary>
    Public Sub New()
    End Sub

    '*****************************************************
    '
    ' <summary>
    ' Returns the catalog type of the catalog item.
    ' </summary>
    ' <returns>A string value containing the catalog type.</returns>
    ' <remarks>
    ' </remarks>
    '
    '*****************************************************
    Public ReadOnly Property CatalogType() As CatalogItemType
        Get
            ' Tests the runtime type in a fixed order and returns the first match. The order
            ' matters only if one spec type derives from another.
            If TypeOf Me Is AddDataFormTemplateSpec Then
                ' The first branch returns the same member as the fallback after End If, so an
                ' AddDataFormTemplateSpec and a subclass with no branch give the same result and
                ' cannot be told apart through this property. TypeOf ... Is also matches derived
                ' classes, so a class that derives from a listed spec type reports that type's
                ' member unless its own branch comes earlier. For example, a TableSpec that
                ' derives from none of the earlier types fails fifteen tests and returns at the
                ' sixteenth.
                Return CatalogItemType.AddDataFormTemplateSpec
            ElseIf TypeOf Me Is CodeTableSpec Then
                Return CatalogItemType.CodeTableSpec
            ElseIf TypeOf Me Is DataListSpec Then
                Return CatalogItemType.DataListSpec
            ElseIf TypeOf Me Is EditDataFormTemplateSpec Then
                Return CatalogItemType.EditDataFormTemplateSpec
            ElseIf TypeOf Me Is FunctionalAreaSpec Then
                Return CatalogItemType.FunctionalAreaSpec
            ElseIf TypeOf Me Is PackageSpec Then
                Return CatalogItemType.PackageSpec
            ElseIf TypeOf Me Is PageDefinitionSpec Then
                Return CatalogItemType.PageDefinitionSpec
            ElseIf TypeOf Me Is QueryViewSpec Then
                Return CatalogItemType.QueryViewSpec
            ElseIf TypeOf Me Is QueryViewSpecExtension Then
                Return CatalogItemType.QueryViewSpecExtension
            ElseIf TypeOf Me Is ReportSpec Then
                Return CatalogItemType.ReportSpec
            ElseIf TypeOf Me Is SearchListSpec Then
                Return CatalogItemType.SearchListSpec
            ElseIf TypeOf Me Is SimpleDataListSpec Then
                Return CatalogItemType.SimpleDataListSpec
            ElseIf TypeOf Me Is SmartQuerySpec Then
                Return CatalogItemType.SmartQuerySpec
            ElseIf TypeOf Me Is SQLFunctionSpec Then
                Return CatalogItemType.SQLFunctionSpec
            ElseIf TypeOf Me Is SQLStoredProcedureSpec Then
                Return CatalogItemType.SQLStoredProcedureSpec
            ElseIf TypeOf Me Is TableSpec Then
                Return CatalogItemType.TableSpec
            ElseIf TypeOf Me Is TableSpecExtension Then
                Return CatalogItemType.TableSpecExtension
            ElseIf TypeOf Me Is TaskSpec Then
                Return CatalogItemType.TaskSpec
            ElseIf TypeOf Me Is TranslationFunctionSpec Then
                Return CatalogItemType.TranslationFunctionSpec
            ElseIf TypeOf Me Is ViewDataFormTemplateSpec Then
                Return CatalogItemType.ViewDataFormTemplateSpec
            ElseIf TypeOf Me Is BatchTypeSpec Then
                Return CatalogItemType.BatchTypeSpec
            ElseIf TypeOf Me Is IDMapperSpec Then
                Return CatalogItemType.IDMapperSpec
            ElseIf TypeOf Me Is RecordOperationSpec Then
                Return CatalogItemType.RecordOperationSpec
            ElseIf TypeOf Me Is BusinessProcessSpec Then
                Return CatalogItemType.BusinessProcessSpec
            ElseIf TypeOf Me Is FlashDashSpec Then
                Return CatalogItemType.FlashDashSpec
            ElseIf TypeOf Me Is KpiSpec Then
                Return CatalogItemType.KpiSpec
            ElseIf TypeOf Me Is MergeTaskSpec Then
                Return CatalogItemType.MergeTaskSpec
            ElseIf TypeOf Me Is SmartFieldSpec Then
                Return CatalogItemType.SmartFieldSpec
            ElseIf TypeOf Me Is GlobalChangeSpec Then
                Return CatalogItemType.GlobalChangeSpec
            ElseIf TypeOf Me Is WebDashboardPageSpec Then
                Return CatalogItemType.WebDashboardPageSpec
            ElseIf TypeOf Me Is SystemPrivilegeSpec Then
                Return CatalogItemType.SystemPrivilegeSpec
            ElseIf TypeOf Me Is ConfigurationDataSpec Then
                Return CatalogItemType.ConfigurationDataSpec
            ElseIf TypeOf Me Is BatchTypeExtensionSpec Then
                Return CatalogItemType.BatchTypeExtensionSpec
            ElseIf TypeOf Me Is MapEntitySpec Then
                Return CatalogItemType.MapEntitySpec
            ElseIf TypeOf Me Is DataFormAddInSpec Then
                Return CatalogItemType.DataFormAddInSpec
            ElseIf TypeOf Me Is WorkflowSpec Then
                Return CatalogItemType.WorkflowSpec
            ElseIf TypeOf Me Is CustomUIModelMetadata Then
                Return CatalogItemType.CustomUIModelMetadata
            ElseIf TypeOf Me Is CalendarSpec Then
                ' CalendarSpec is the thirty-eighth test, so an instance of it passes through
                ' thirty-seven false checks first. The cost of the chain grows by one type test
                ' for each branch passed.
                Return CatalogItemType.CalendarSpec
            ElseIf TypeOf Me Is RelationshipMapSpec Then
                Return CatalogItemType.RelationshipMapSpec
            ElseIf TypeOf Me Is UIWidgetSpec Then
                Return CatalogItemType.UIWidgetSpec
            ElseIf TypeOf Me Is WorkflowInboxSpec Then
                Return CatalogItemType.WorkflowInboxSpec
            ElseIf TypeOf Me Is SQLViewSpec Then
                Return CatalogItemType.SQLViewSpec
            ElseIf TypeOf Me Is TaskWizardSpec Then
                Return CatalogItemType.TaskWizardSpec
            ElseIf TypeOf Me Is FeatureGroupSpec Then
                Return CatalogItemType.FeatureGroupSpec
            ElseIf TypeOf Me Is BatchTypeAddInSpec Then
                ' This is the forty-fifth and last test. A branch for a new spec type can go just
                ' before End If, where it cannot shadow an existing branch. If the new type
                ' derives from a type tested earlier, its branch must go ahead of that type's
                ' branch.
                Return CatalogItemType.BatchTypeAddInSpec
            End If
            ' Any subclass without a branch above ends up here and reports itself as
            ' AddDataFormTemplateSpec. FriendlyName for it then reads "Add Data Form" rather
            ' than failing.
            Return CatalogItemType.AddDataFormTemplateSpec
        End Get
    End Property

    ''' <summary>
    ''' Returns a display name for a catalog type, singular unless plural is True.
    ''' ConfigurationDataSpec and CustomUIModelMetadata return the same text either way. Several
    ''' names differ from the type names, such as "Dashboard" for FlashDashSpec and "Workflow
    ''' definition" for WorkflowSpec.
    ''' </summary>
    Public Shared Function FriendlyNameForType(itemType As CatalogItemType, Optional plural As Boolean = False) As String
        ' Select Case compares the enum value against each Case in turn and runs only the first
        ' match. No value appears twice, so the order of the Cases does not change any result. For
        ' example, FriendlyNameForType(CatalogItemType.SmartQuerySpec, True) reaches the
        ' SmartQuerySpec Case and returns "Smart Queries".
        Select Case itemType
            Case CatalogItemType.AddDataFormTemplateSpec
                ' Each Case spells out both forms with the If operator instead of adding an s to
                ' the singular. That is how irregular plurals such as "Smart Queries", "Business
                ' Processes" and "Workflow inboxes" come out right. A new Case should follow the
                ' same pattern and match the new branch in CatalogType.
                Return If(plural, "Add Data Forms", "Add Data Form")
            Case CatalogItemType.CodeTableSpec
                Return If(plural, "Code Tables", "Code Table")
            Case CatalogItemType.DataListSpec
                Return If(plural, "Data Lists", "Data List")
            Case CatalogItemType.EditDataFormTemplateSpec
                Return If(plural, "Edit Data Forms", "Edit Data Form")
            Case CatalogItemType.FunctionalAreaSpec
                Return If(plural, "Functional Areas", "Functional Area")
            Case CatalogItemType.PackageSpec
                Return If(plural, "Packages", "Package")
            Case CatalogItemType.PageDefinitionSpec
                Return If(plural, "Page Definitions", "Page Definition")
            Case CatalogItemType.QueryViewSpec
                Return If(plural, "Query Views", "Query View")
            Case CatalogItemType.QueryViewSpecExtension
                Return If(plural, "Query View Extensions", "Query View Extension")
            Case CatalogItemType.ReportSpec
                Return If(plural, "Reports", "Report")
            Case CatalogItemType.SearchListSpec
                Return If(plural, "Search Lists", "Search List")
            Case CatalogItemType.SimpleDataListSpec
                Return If(plural, "Simple Data Lists", "Simple Data List")
            Case CatalogItemType.SmartQuerySpec
                Return If(plural, "Smart Queries", "Smart Query")
            Case CatalogItemType.SQLFunctionSpec
                Return If(plural, "SQL Functions", "SQL Function")
            Case CatalogItemType.SQLStoredProcedureSpec
                Return If(plural, "SQL Stored Procedures", "SQL Stored Procedure")
            Case CatalogItemType.TableSpec
                Return If(plural, "Tables", "Table")
            Case CatalogItemType.TableSpecExtension
                Return If(plural, "Table Extensions", "Table Extension")
            Case CatalogItemType.TaskSpec
                Return If(plural, "Tasks", "Task")
            Case CatalogItemType.TranslationFunctionSpec
                Return If(plural, "Translation Functions", "Translation Function")
            Case CatalogItemType.ViewDataFormTemplateSpec
                Return If(plural, "View Data Forms", "View Data Form")
            Case CatalogItemType.BatchTypeSpec
                Return If(plural, "Batch Types", "Batch Type")
            Case CatalogItemType.IDMapperSpec
                Return If(plural, "ID Mappers", "ID Mapper")
            Case CatalogItemType.BusinessProcessSpec
                Return If(plural, "Business Processes", "Business Process")
            Case CatalogItemType.RecordOperationSpec
                Return If(plural, "Record Operations", "Record Operation")
            Case CatalogItemType.FlashDashSpec
                Return If(plural, "Dashboards", "Dashboard")
            Case CatalogItemType.KpiSpec
                ' Abbreviations keep their capitals in both forms, giving "KPI" and "KPIs", just
                ' as the ID Mapper and SQL names do.
                Return If(plural, "KPIs", "KPI")
            Case CatalogItemType.MergeTaskSpec
                Return If(plural, "Merge Tasks", "Merge Task")
            Case CatalogItemType.SmartFieldSpec
                Return If(plural, "Smart Fields", "Smart Field")
            Case CatalogItemType.GlobalChangeSpec
                Return If(plural, "Global Changes", "Global Change")
            Case CatalogItemType.WebDashboardPageSpec
                Return If(plural, "Web Dashboard Pages", "Web Dashboard Page")
            Case CatalogItemType.SystemPrivilegeSpec
                Return If(plural, "System Privileges", "System Privilege")
            Case CatalogItemType.ConfigurationDataSpec
                Return "Configuration Data"
            Case CatalogItemType.BatchTypeExtensionSpec
                Return If(plural, "Batch Type Extentions", "Batch Type Extension")
            Case CatalogItemType.MapEntitySpec
                Return If(plural, "Map Entities", "Map Entity")
            Case CatalogItemType.DataFormAddInSpec
                Return If(plural, "Data Form AddIns", "Data Form AddIn")
            Case CatalogItemType.WorkflowSpec
                Return If(plural, "Workflow definitions", "Workflow definition")
            Case CatalogItemType.CustomUIModelMetadata
                Return "Custom UI Model Metadata"
            Case CatalogItemType.CalendarSpec
                Return If(plural, "Calendar definitions", "Calendar definition")
            Case CatalogItemType.RelationshipMapSpec
                Return If(plural, "Relationship Maps", "Relationship Map")
            Case CatalogItemType.UIWidgetSpec
                ' The UI prefix of the type name is dropped, so UIWidgetSpec shows as "Widget" or
                ' "Widgets".
                Return If(plural, "Widgets", "Widget")
            Case CatalogItemType.WorkflowInboxSpec
                Return If(plural, "Workflow inboxes", "Workflow inbox")
            Case CatalogItemType.SQLViewSpec
                Return If(plural, "SQL Views", "SQL View")
            Case CatalogItemType.TaskWizardSpec
                Return If(plural, "Task Wizards", "Task Wizard")
            Case CatalogItemType.FeatureGroupSpec
                Return If(plural, "Feature Groups", "Feature Group")
            Case CatalogItemType.BatchTypeAddInSpec
                Return If(plural, "Batch Type AddIns", "Batch Type AddIn")
            ' The plural argument is ignored on this path, so the same string comes back whether
            ' plural is True or False.
            Case Else
                ' For a value with no Case, returns the enum member's name, or its number if
                ' the value is not a defined member.
                Return itemType.ToString()
        End Select
    End Function


    '*****************************************************
    '
    ' <summary>
    ' Returns value indicating whether a custom library 
    ' is required to implement this catalog item.
    ' Overridden by those which require implementation.
    ' </summary>
    ' <returns></returns>
    ' <remarks>
    ' </remarks>
    '
    '*****************************************************
    <Xml.Serialization.XmlIgnore()> _
    Public Overridable ReadOnly Property HasCLRImplementation() As Boolean
        Get
            ' XmlIgnore keeps this out of the serialized XML. The base returns False, and
            ' subclasses that need a custom library override it.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' This flag and UIName are separate overridables, and nothing in the base links them. A
    ''' subclass that changes UIName must also override this property if the flag is to reflect the
    ''' change.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Overridable ReadOnly Property HasNameUIOverride() As Boolean
        Get
            ' Not serialized. The base reports no override, which matches UIName returning
            ' Name unchanged.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' This property is Overridable and read-only, so code that holds a CatalogBase reference gets
    ''' the subclass's value through virtual dispatch. XmlIgnore marks it as no part of the XML, so
    ''' only the Name attribute is stored and read back.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Overridable ReadOnly Property UIName() As String
        Get
            ' The base display name is Name as deserialized, which is Nothing when the
            ' attribute was absent.
            Return Name
        End Get
    End Property

    ''' <summary>
    ''' Gives the singular display name for this instance, the same as
    ''' FriendlyNameForType(CatalogType). For a KpiSpec instance whose class has no earlier branch
    ''' in CatalogType, it returns "KPI".
    ''' </summary>
    Public Function FriendlyName() As String
        Return FriendlyName(False)
    End Function

    ''' <summary>
    ''' Worked example: for a PackageSpec instance with plural True, CatalogType gives PackageSpec
    ''' and the PackageSpec Case returns "Packages"; with plural False it returns "Package".
    ''' CatalogType holds no cached value, so the type chain runs again on each call.
    ''' </summary>
    Public Function FriendlyName(ByVal plural As Boolean) As String
        ' Goes through CatalogType, so the result depends on the runtime subclass, and an
        ' unlisted subclass gets the AddDataFormTemplateSpec name.
        Return FriendlyNameForType(CatalogType, plural)
    End Function

    ''' <summary>
    ''' Convert catalog item to XML.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ToXml() As String
        ' The instance is passed as it is, with no cast, so the conversion sees the runtime
        ' subclass. The string from Common.ObjectToXML is returned unchanged.
        Return Common.ObjectToXML(Me)
    End Function

End Class
