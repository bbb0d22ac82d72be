' Provides workflow activities that fetch batch-related catalog data lists through a
' DorveTecWebServiceProvider, plus companion activities that fill the filter objects some of those
' fetches take. Each Load class overrides GetDataListRows. The filtered ones read a filter object
' from their FilterData argument through the activity context and pass it, with the provider, to
' the matching list type's shared GetRows. The numbering-scheme and workflow loads pass only the
' provider. Each FilterAssignValues class copies the input arguments that have an expression bound
' onto a filter object handed to it by its base class, and leaves the other fields of that object
' unchanged.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Diagnostics
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
	
	''' <summary>
	''' Load activity for the Batches List. The generic base fixes BatchesListRow as the element
	''' type that GetDataListRows must return. The attributes only supply the toolbox icon, the
	''' toolbox label and the designer.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchesList (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchesListLoad
		Inherits DataListLoad(Of BatchesListRow)
		
		''' <summary>
		''' Filter passed to the list query. It is read once per execution inside GetDataListRows,
		''' so its value is taken at that moment, not when the activity is configured.
		''' </summary>
		Public Property [FilterData]() As InArgument(Of BatchesListFilterData)
		
		''' <summary>
		''' Gets the rows in two steps: it resolves the filter for this execution, then asks
		''' BatchesList.GetRows for the rows using the given provider. The array comes back exactly
		''' as GetRows returned it, with no sorting, trimming or wrapping here.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchesListRow()
			Dim rows() As BatchesListRow
			Dim fd As BatchesListFilterData
			
			' The value must come from the activity context, because workflow arguments store
			' their values per running instance rather than on the activity object itself.
			fd = Me.FilterData.Get(activityContext)
			rows = BatchesList.GetRows(provider, fd)
			
			Return rows
		End Function
		
        ''' <summary>
        ''' Name under which this list is described to the catalog. Its wording matches the toolbox
        ''' label only loosely, so changing one does not change the other.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batches List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batches"
            End Get
        End Property

        ''' <summary>
        ''' Returns the same literal as every other Load class in this file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
	
	''' <summary>
	''' Copies bound arguments onto a BatchesListFilterData that the base class supplies. The filter
	''' object is changed in place, so the caller sees the new values in the object it passed in.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchesList (Filter Assign Values)")>  _
	Public NotInheritable Class BatchesListFilterAssignValues
		Inherits DataListFilterAssignValues(Of BatchesListFilterData)
		
		''' <summary>
		''' BATCHDESIGN and OWNER are nullable Guids, so a bound expression can yield Nothing and
		''' write Nothing into the filter.
		''' </summary>
		Public Property [BATCHDESIGN]() As InArgument(Of System.Nullable(Of Guid))
		Public Property [CATEGORY]() As InArgument(Of String)
		Public Property [OWNER]() As InArgument(Of System.Nullable(Of Guid))
		
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchesListFilterData)
			' Each field is written only when its argument has an expression bound. For example,
			' if only CATEGORY is bound, to "A", then fd.CATEGORY becomes "A" while fd.BATCHDESIGN
			' and fd.OWNER keep whatever they held before. A bound expression that evaluates to
			' Nothing still overwrites.
			If (Not Me.BATCHDESIGN.Expression Is Nothing) Then
				fd.BATCHDESIGN = Me.BATCHDESIGN.Get(context)
			End If
			If (Not Me.CATEGORY.Expression Is Nothing) Then
				fd.CATEGORY = Me.CATEGORY.Get(context)
			End If
			If (Not Me.OWNER.Expression Is Nothing) Then
				fd.OWNER = Me.OWNER.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' Load activity for Batches List 2. It uses the same read-filter-then-GetRows pattern as
	''' BatchesListLoad, but with its own row, filter and list types.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchesList2 (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchesList2Load
		Inherits DataListLoad(Of BatchesList2Row)
		
		Public Property [FilterData]() As InArgument(Of BatchesList2FilterData)
		
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchesList2Row()
			Dim rows() As BatchesList2Row
			Dim fd As BatchesList2FilterData
			
			fd = Me.FilterData.Get(activityContext)
			' Rows come from BatchesList2, not BatchesList. The two lists take different filter
			' types, so swapping them would not compile.
			rows = BatchesList2.GetRows(provider, fd)
			
			Return rows
		End Function
		
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batches List 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batches."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
	
	''' <summary>
	''' Fills a BatchesList2FilterData. It has the same three criteria as the Batches List filter,
	''' plus a site filter mode.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchesList2 (Filter Assign Values)")>  _
	Public NotInheritable Class BatchesList2FilterAssignValues
		Inherits DataListFilterAssignValues(Of BatchesList2FilterData)
		
		Public Property [BATCHDESIGN]() As InArgument(Of System.Nullable(Of Guid))
		Public Property [CATEGORY]() As InArgument(Of String)
		Public Property [OWNER]() As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' The type is the SITEFILTERMODEVALUES enum nested in BatchesList2FilterData and is not
		''' nullable. A bound expression therefore always supplies one of its values rather than
		''' Nothing.
		''' </summary>
		Public Property [SITEFILTERMODE]() As InArgument(Of BatchesList2FilterData.SITEFILTERMODEVALUES)
		
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchesList2FilterData)
			If (Not Me.BATCHDESIGN.Expression Is Nothing) Then
				fd.BATCHDESIGN = Me.BATCHDESIGN.Get(context)
			End If
			If (Not Me.CATEGORY.Expression Is Nothing) Then
				fd.CATEGORY = Me.CATEGORY.Get(context)
			End If
			If (Not Me.OWNER.Expression Is Nothing) Then
				fd.OWNER = Me.OWNER.Get(context)
			End If
			' Same rule as the other fields: the mode is replaced only when an expression is
			' bound.
			If (Not Me.SITEFILTERMODE.Expression Is Nothing) Then
				fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' Load activity with no FilterData argument. The numbering-scheme list is fetched unfiltered,
	''' so there is no matching FilterAssignValues class.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchNumberingSchemeList (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchNumberingSchemeListLoad
		Inherits DataListLoad(Of BatchNumberingSchemeListRow)
		
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchNumberingSchemeListRow()
			Dim rows() As BatchNumberingSchemeListRow
			
			' Only the provider is passed; activityContext goes unused in this override.
			rows = BatchNumberingSchemeList.GetRows(provider)
			
			Return rows
		End Function
		
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Numbering Scheme List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batch numbering schemes."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
	
	''' <summary>
	''' Load activity for the fields of a batch template. The template to look at is chosen through
	''' the filter, by BatchTemplateFieldListFilterAssignValues.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchTemplateFieldList (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchTemplateFieldListLoad
		Inherits DataListLoad(Of BatchTemplateFieldListRow)
		
		Public Property [FilterData]() As InArgument(Of BatchTemplateFieldListFilterData)
		
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchTemplateFieldListRow()
			Dim rows() As BatchTemplateFieldListRow
			Dim fd As BatchTemplateFieldListFilterData
			
			fd = Me.FilterData.Get(activityContext)
			' The filter and provider go to BatchTemplateFieldList.GetRows, and the result is
			' returned unchanged.
			rows = BatchTemplateFieldList.GetRows(provider, fd)
			
			Return rows
		End Function
		
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Template Field List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of fields for a batch template."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
	
	''' <summary>
	''' Sets the single criterion of BatchTemplateFieldListFilterData, the template identifier.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchTemplateFieldList (Filter Assign Values)")>  _
	Public NotInheritable Class BatchTemplateFieldListFilterAssignValues
		Inherits DataListFilterAssignValues(Of BatchTemplateFieldListFilterData)
		
		''' <summary>
		''' A nullable Guid, so an expression that yields Nothing clears the identifier in the
		''' filter instead of leaving it unchanged.
		''' </summary>
		Public Property [BATCHTEMPLATEID]() As InArgument(Of System.Nullable(Of Guid))
		
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchTemplateFieldListFilterData)
			' With no expression bound, the filter's existing BATCHTEMPLATEID is kept.
			If (Not Me.BATCHTEMPLATEID.Expression Is Nothing) Then
				fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' Load activity for batch templates. It follows the same flow: the filter is resolved from the
	''' context, then passed to BatchTemplateList.GetRows.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchTemplateList (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchTemplateListLoad
		Inherits DataListLoad(Of BatchTemplateListRow)
		
		Public Property [FilterData]() As InArgument(Of BatchTemplateListFilterData)
		
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchTemplateListRow()
			Dim rows() As BatchTemplateListRow
			Dim fd As BatchTemplateListFilterData
			
			fd = Me.FilterData.Get(activityContext)
			' The rows reflect whatever CATEGORY, INCLUDEINACTIVE and SITEFILTERMODE held in the
			' filter when it was read.
			rows = BatchTemplateList.GetRows(provider, fd)
			
			Return rows
		End Function
		
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Template List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batch templates"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
	
	''' <summary>
	''' Fills a BatchTemplateListFilterData from up to three bound arguments, each one
	''' independently.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchTemplateList (Filter Assign Values)")>  _
	Public NotInheritable Class BatchTemplateListFilterAssignValues
		Inherits DataListFilterAssignValues(Of BatchTemplateListFilterData)
		
		Public Property [CATEGORY]() As InArgument(Of String)
		''' <summary>
		''' A nullable Boolean, so the filter field can be True, False or Nothing, depending on what
		''' the bound expression returns.
		''' </summary>
		Public Property [INCLUDEINACTIVE]() As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' The enum type is nested in BatchTemplateListFilterData. It is a separate type from the
		''' one in BatchesList2FilterData, so the two values cannot be assigned to each other
		''' directly.
		''' </summary>
		Public Property [SITEFILTERMODE]() As InArgument(Of BatchTemplateListFilterData.SITEFILTERMODEVALUES)
		
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchTemplateListFilterData)
			' Each of the three blocks checks only its own argument's expression, so binding one
			' argument never resets the other two fields.
			If (Not Me.CATEGORY.Expression Is Nothing) Then
				fd.CATEGORY = Me.CATEGORY.Get(context)
			End If
			If (Not Me.INCLUDEINACTIVE.Expression Is Nothing) Then
				fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
			End If
			If (Not Me.SITEFILTERMODE.Expression Is Nothing) Then
				fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' Load activity for batch types. It reads its filter from the context and returns the rows
	''' from BatchTypesList.GetRows.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchTypesList (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchTypesListLoad
		Inherits DataListLoad(Of BatchTypesListRow)
		
		Public Property [FilterData]() As InArgument(Of BatchTypesListFilterData)
		
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchTypesListRow()
			Dim rows() As BatchTypesListRow
			Dim fd As BatchTypesListFilterData
			
			fd = Me.FilterData.Get(activityContext)
			' The result depends only on the provider and on the filter's CATEGORY, which is the
			' one field the assign activity below can set.
			rows = BatchTypesList.GetRows(provider, fd)
			
			Return rows
		End Function
		
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Types List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batch types"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
	
	''' <summary>
	''' Sets the single CATEGORY criterion of BatchTypesListFilterData.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchTypesList (Filter Assign Values)")>  _
	Public NotInheritable Class BatchTypesListFilterAssignValues
		Inherits DataListFilterAssignValues(Of BatchTypesListFilterData)
		
		Public Property [CATEGORY]() As InArgument(Of String)
		
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchTypesListFilterData)
			' With no expression bound, the filter's CATEGORY is left as it was.
			If (Not Me.CATEGORY.Expression Is Nothing) Then
				fd.CATEGORY = Me.CATEGORY.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' Load activity for batch workflows. Like the numbering-scheme load, it takes no filter
	''' argument.
	''' </summary>
	<GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0"),  
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchWorkflowList (Load)"),  _
		DesignerAttribute(GetType(DataListLoadDesigner))>  _
	Public NotInheritable Class BatchWorkflowListLoad
		Inherits DataListLoad(Of BatchWorkflowListRow)
		
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As BatchWorkflowListRow()
			Dim rows() As BatchWorkflowListRow
			
			' Only the provider is passed; activityContext is not read in this override.
			rows = BatchWorkflowList.GetRows(provider)
			
			Return rows
		End Function
		
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Workflow List"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all batch workflows"
            End Get
        End Property

        ''' <summary>
        ''' Same literal as the other Load classes, so every list here reports the same context
        ''' record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
