' Workflow activity that adds an organization-to-organization relationship record through the web
' API client's form data. It exposes one workflow input per form field. AssignValuesToFormData
' copies each bound input onto the form data object. ExecuteDataFormLoad gets that object by
' calling the client form's shared LoadData with the web service provider and the context record
' ID. The four CatalogSpec properties return fixed catalog metadata: the form's name and
' description, the record type it creates and the context record type.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.Relationship
	
	''' <summary>
	''' This form is used to add an organization to organization relationship record.
	''' </summary>
	<Designer(GetType(AddFormDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToOrganizationAddForm")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToOrganizationAddForm
        Inherits AddForm(Of DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToOrganizationAddFormData)
		
		''' <summary>
		''' Each input matches the same-named field on the form data. The nullable GUID, date and
		''' Boolean inputs let a workflow pass an explicit null into the matching field.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of Nullable(Of DateTime))
		Public Property ENDDATE As InArgument(Of Nullable(Of DateTime))
		Public Property COMMENTS As InArgument(Of String)
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' Unlike the other value-typed inputs, the two match factors are plain Decimal, so a bound
		''' expression always supplies a number and cannot carry a null into the form data.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property ISPARENTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
		Public Property ISPARENTRECIPROCAL As InArgument(Of Nullable(Of Boolean))
		
		''' <summary>
		''' Copies inputs into fd one field at a time, in declaration order, and tests each input on
		''' its own so any subset may be bound. An input whose Expression is Nothing was not bound
		''' in the workflow, so its field keeps whatever value fd already holds instead of being
		''' overwritten with a default.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToOrganizationAddFormData)
			If (Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing) Then
				fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
			End If
			If (Me.RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
				fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
			End If
			If (Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
				fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
			End If
			If (Me.STARTDATE.Expression IsNot Nothing) Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If
			If (Me.ENDDATE.Expression IsNot Nothing) Then
				fd.ENDDATE = Me.ENDDATE.Get(context)
			End If
			If (Me.COMMENTS.Expression IsNot Nothing) Then
				fd.COMMENTS = Me.COMMENTS.Get(context)
			End If
			If (Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing) Then
				fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If
			If (Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			' For example, binding PRIMARYSOFTCREDITMATCHFACTOR to 0.5 sets the field to 0.5,
			' while leaving it unbound keeps fd's existing factor, even though a Decimal input has
			' no null state.
			If (Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If (Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing) Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			If (Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing) Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If (Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then
				fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If
			If (Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing) Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If
			If (Me.ISPARENTRELATIONSHIP.Expression IsNot Nothing) Then
				fd.ISPARENTRELATIONSHIP = Me.ISPARENTRELATIONSHIP.Get(context)
			End If
			If (Me.ISPARENTRECIPROCAL.Expression IsNot Nothing) Then
				fd.ISPARENTRECIPROCAL = Me.ISPARENTRECIPROCAL.Get(context)
			End If
		End Sub
		
		''' <summary>
		''' Delegates to the client form's shared LoadData, passing the provider and the context
		''' record ID unchanged, so this activity adds no logic of its own to the load.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToOrganizationAddFormData
			Return DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToOrganizationAddForm.LoadData(provider, contextRecordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As System.String
			Get
				Return "Relationship Organization to Organization Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As System.String
			Get
				Return "This form is used to add an organization to organization relationship record."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
			Get
				Return "Relationship"
			End Get
		End Property
		
		''' <summary>
		''' The record created is a Relationship (see CatalogSpecRecordType), while the context
		''' record type reported here is Constituent.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
			Get
				Return "Constituent"
			End Get
		End Property
		
	End Class
	
End Namespace
