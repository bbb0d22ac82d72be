' Workflow activity for the group-to-organization relationship add form. ExecuteDataFormLoad
' fetches the form's starting data for a context record through the web API client's LoadData.
' AssignValuesToFormData then overlays any bound input arguments onto that data, and the AddForm
' base class drives both hooks. The read-only Catalog properties return fixed descriptive
' metadata. The argument list and assignment logic match the separate assign-values activity field
' for field, so a field added to or removed from one should be changed in the other as well.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
''' <summary>
''' Uses the save-and-new toolbox icon and the add-form designer, which sets it apart from the
''' load-only and assign-only activities.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToOrganizationAddForm")> _
<Designer(GetType(AddFormDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToOrganizationAddForm
	Inherits AddForm(Of RelationshipGroupToOrganizationAddFormData)
	
	
	#Region "Properties"
	Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property STARTDATE As InArgument(Of Nullable(Of System.DateTime))
	
	Public Property ENDDATE As InArgument(Of Nullable(Of System.DateTime))
	
	Public Property COMMENTS As InArgument(Of String)
	
	Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
	
	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
	
	''' <summary>
	''' Plain Decimal, like RECIPROCALSOFTCREDITMATCHFACTOR, so a bound value of Nothing arrives as
	''' 0 rather than as an empty value.
	''' </summary>
	Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	
	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
	
	Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
	
	Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	
	Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of System.Guid))
	#End Region
	
	#Region "Methods"
	
	''' <summary>
	''' Leaves fields untouched when their argument has no expression. Loaded defaults therefore
	''' survive unless the workflow binds a value, even one that evaluates to Nothing.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, fd As RelationshipGroupToOrganizationAddFormData)
		If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
			fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
		End If
		If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
			fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
		End If
		If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
			fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
		End If
		If STARTDATE.Expression IsNot Nothing Then
			fd.STARTDATE = STARTDATE.Get(context)
		End If
		If ENDDATE.Expression IsNot Nothing Then
			fd.ENDDATE = ENDDATE.Get(context)
		End If
		If COMMENTS.Expression IsNot Nothing Then
			fd.COMMENTS = COMMENTS.Get(context)
		End If
		If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
			fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
		End If
		If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
		End If
		If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		End If
	End Sub
	
	
	''' <summary>
	''' The call is fully qualified with Global because this activity class has the same name as the
	''' web API client class. Unqualified, the name would resolve to this class, which has no
	''' LoadData.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipGroupToOrganizationAddFormData
		
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToOrganizationAddForm.LoadData(provider, contextRecordId)
	End Function
	
	''' <summary>
	''' The four Catalog properties are constant strings with no dependency on arguments or context,
	''' so they read the same before and during execution.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Relationship Group to Organization Add Form"
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This form is used to add a constituent group to organization relationship record."
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Relationship"
		End Get
	End Property
	
	''' <summary>
	''' Names the kind of record the form is opened against, as distinct from the Relationship
	''' record type it adds.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Constituent"
		End Get
	End Property
	#End Region
End Class
End Namespace
