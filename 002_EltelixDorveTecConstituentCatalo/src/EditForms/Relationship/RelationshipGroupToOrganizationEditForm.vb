' Defines a workflow activity for the group-to-organization relationship edit form that obtains
' form data through the web API client and writes workflow argument values onto it.
' ExecuteDataFormLoad hands the provider and record id to the client class's shared LoadData.
' AssignValuesToFormData copies each bound argument onto a form data object of the same type. The
' generic EditForm base decides when these two hooks run and what happens to the form data
' afterwards. This class supplies only the data type, the field mapping and the catalog labels.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.Common
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship
	''' <summary>
	''' Each public InArgument mirrors the same-named property of the form data, so a workflow
	''' author binds only the fields that should change.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToOrganizationEditForm")>  _
	Public NotInheritable Class RelationshipGroupToOrganizationEditForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData)
		
		Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
		
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
		
		Public Property STARTDATE As InArgument(Of Date?)
		
		Public Property ENDDATE As InArgument(Of Date?)
		
		Public Property COMMENTS As InArgument(Of String)
		
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)
		
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
		
		''' <summary>
		''' The match factors are plain Decimal rather than nullable. A bound expression can
		''' therefore write only a number into the field and can never clear it, unlike the nullable
		''' arguments around it.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
		
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
		
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
		
        ''' <summary>
        ''' Copies the twelve arguments to fd one at a time and skips any argument whose Expression
        ''' is Nothing. An unbound argument leaves fd's current value untouched. A bound one
        ''' overwrites it, even when the expression yields Nothing. Example: if only ENDDATE is
        ''' bound, to an expression yielding Nothing, fd keeps every other value it already had and
        ''' ENDDATE is cleared.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData)
            ' Without this check, an argument left unset in the designer would still be read and
            ' written over the value already on fd.
            If(Not Me.RECIPROCALTYPECODEID.Expression Is Nothing) Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If
            If(Not Me.RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
                fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            End If
            If(Not Me.STARTDATE.Expression Is Nothing) Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If(Not Me.ENDDATE.Expression Is Nothing) Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
            If(Not Me.COMMENTS.Expression Is Nothing) Then
                fd.COMMENTS = Me.COMMENTS.Get(context)
            End If
            If(Not Me.ISMATCHINGGIFTRELATIONSHIP.Expression Is Nothing) Then
                fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
            End If
            If(Not Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If(Not Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
                fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If(Not Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
                fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If(Not Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
                fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If(Not Me.PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then
                fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            If(Not Me.RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then
                fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If
        End Sub
		
		''' <summary>
		''' Returns LoadData's result unchanged as this form's data; none of this activity's
		''' arguments take part in the load.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditForm.LoadData(provider, recordId)
        End Function
		
		''' <summary>
		''' The three catalog properties return fixed strings that are the same for every instance.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Relationship Group to Organization Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used for editing a constituent group to organization relationship record."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property
	End Class
	
End Namespace
