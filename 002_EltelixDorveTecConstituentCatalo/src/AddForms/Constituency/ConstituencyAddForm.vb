' Wraps the form that adds a constituency to a constituent as four workflow activities. Load
' fetches default form data for a given constituent through the web service provider, and Assign
' Values copies bound workflow arguments into form data. Save relies wholly on its base class, and
' a combined activity both loads and assigns. Unlike the configuration forms, the load passes
' contextRecordId on to LoadData, and the catalog gives Constituent as the context record type, so
' these activities work against a parent record id. All four share the same catalog strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Linq.Expressions
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituency

Namespace AddForms.Constituency
	
	''' <summary>
	''' This dataform template is used for adding a user defined constituency to a constituent.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyAddForm (Save)"),Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituencyAddFormSave
		Inherits AddFormSave(Of ConstituencyAddFormData)
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituency Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used for adding a user defined constituency to a constituent."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituency"
			End Get
		End Property
		
		''' <summary>
		''' Constituent here pairs with the contextRecordId passed to LoadData in the load methods
		''' below, so the two should not be changed apart.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		#End Region
		
	End Class
	
	''' <summary>
	''' This dataform template is used for adding a user defined constituency to a constituent.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.4.02.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituencyAddForm (Load)"),Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class ConstituencyAddFormLoad
		Inherits AddFormLoad(Of ConstituencyAddFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituencyAddFormData
			' The context record id is handed to LoadData unchanged as a string and is not parsed
			' or checked here, so an empty or malformed id reaches the web service client as
			' given.
			Dim ConstituencyAddFormDataResult As ConstituencyAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituency.ConstituencyAddForm.LoadData(provider, contextRecordId)
			Return ConstituencyAddFormDataResult
		End Function
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituency Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used for adding a user defined constituency to a constituent."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituency"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		#End Region
		
	End Class
	
	''' <summary>
	''' This dataform template is used for adding a user defined constituency to a constituent.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituencyAddForm (Assign Values)")> _
	Public NotInheritable Class ConstituencyAddFormAssignValues
		Inherits FormDataAssignValues(Of ConstituencyAddFormData)
		
		''' <summary>
		''' All three inputs are Nullable, so a bound argument may deliberately supply no value,
		''' which is not the same as leaving the argument unbound.
		''' </summary>
		Public Property CONSTITUENCYCODEID() As InArgument(Of Nullable(Of Guid))
		
		Public Property DATEFROM() As InArgument(Of Nullable(Of DateTime))
		
		Public Property DATETO() As InArgument(Of Nullable(Of DateTime))
		
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituencyAddFormData)
			' A bound but empty argument differs from an unbound one. If CONSTITUENCYCODEID is
			' bound to an expression yielding Nothing, fd.CONSTITUENCYCODEID becomes Nothing,
			' whereas an unbound argument leaves the existing value in place.
			If CONSTITUENCYCODEID.Expression IsNot Nothing Then
				fd.CONSTITUENCYCODEID = CONSTITUENCYCODEID.Get(context)
			End If
			' The dates are copied independently and are not compared here. Binding only DATEFROM,
			' for example, sets the start date and keeps whatever DATETO fd already held.
			If DATEFROM.Expression IsNot Nothing Then
				fd.DATEFROM = DATEFROM.Get(context)
			End If
			If DATETO.Expression IsNot Nothing Then
				fd.DATETO = DATETO.Get(context)
			End If
		End Sub
		
	End Class
	
	''' <summary>
	''' This dataform template is used for adding a user defined constituency to a constituent.
	''' </summary>
	<GeneratedCode("BBMetalWeb","2010.7.1.0"),ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyAddForm"),Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class ConstituencyAddForm
		Inherits AddForm(Of ConstituencyAddFormData)
		
		''' <summary>
		''' Mirrors the Assign Values inputs so the combined activity can set the same fields in one
		''' step.
		''' </summary>
		Public Property CONSTITUENCYCODEID() As InArgument(Of Nullable(Of Guid))
		
		Public Property DATEFROM() As InArgument(Of Nullable(Of DateTime))
		
		Public Property DATETO() As InArgument(Of Nullable(Of DateTime))
		
		''' <summary>
		''' Makes the same three guarded copies as the Assign Values activity, so the two need to
		''' stay in step when fields change.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituencyAddFormData)
			If CONSTITUENCYCODEID.Expression IsNot Nothing Then
				fd.CONSTITUENCYCODEID = CONSTITUENCYCODEID.Get(context)
			End If
			If DATEFROM.Expression IsNot Nothing Then
				fd.DATEFROM = DATEFROM.Get(context)
			End If
			If DATETO.Expression IsNot Nothing Then
				fd.DATETO = DATETO.Get(context)
			End If
		End Sub
		
		''' <summary>
		''' Passes contextRecordId through exactly as the Load activity does, so both build form
		''' data for the same constituent.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituencyAddFormData
			Dim ConstituencyAddFormDataResult As ConstituencyAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituency.ConstituencyAddForm.LoadData(provider, contextRecordId)
			Return ConstituencyAddFormDataResult
		End Function
		
		#Region  "Catalog Attributes"
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituency Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used for adding a user defined constituency to a constituent."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituency"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		#End Region
		
	End Class
	
End Namespace
