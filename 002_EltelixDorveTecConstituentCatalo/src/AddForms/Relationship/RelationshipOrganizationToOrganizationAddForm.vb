#If CONFIG <> "Package" Then
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	''' <summary>
	''' Three workflow activities wrap one add form for a relationship between two organizations,
	''' with a constituent as the context record. The Load activity passes the provider and the
	''' context record id to the web API client's LoadData and returns the form data it gets back.
	''' The Assign Values activity copies bound workflow arguments onto a form data object one field
	''' at a time, and the Save activity is typed on the same form data class. The three classes
	''' share only that generic type parameter. Load and Save also report identical spec name,
	''' description, record type and context record type strings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	<System.ComponentModel.Designer(GetType(AddFormSaveDesigner)), ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
	 "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
	 "RelationshipOrganizationToOrganizationAddForm (Save)")>
	Public NotInheritable Class RelationshipOrganizationToOrganizationAddFormSave
		Inherits AddFormSave(Of RelationshipOrganizationToOrganizationAddFormData)

		''' <summary>
		''' These four strings match the Load class word for word, so a change here needs the same
		''' change there for both classes to still describe one form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Organization to Organization Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add an organization to organization relationship record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property

	End Class

	''' <summary>
	''' The only logic in Load is the single call in ExecuteDataFormLoad; the four spec properties
	''' below repeat the Save class values.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
	 "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
	 "RelationshipOrganizationToOrganizationAddForm (Load)"), System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class RelationshipOrganizationToOrganizationAddFormLoad
		Inherits AddFormLoad(Of RelationshipOrganizationToOrganizationAddFormData)

		''' <summary>
		''' contextRecordId is the id of the constituent the relationship is added for, matching the
		''' "Constituent" context record type declared below.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipOrganizationToOrganizationAddFormData
			' The fully qualified name selects the web API client form class, whose LoadData
			' receives the provider and the constituent id; nothing in this method catches an
			' exception from that call, so it leaves the activity.
			Dim data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToOrganizationAddForm.LoadData(provider, contextRecordId)
			' The result is returned unchanged, with no defaults added, so any field that
			' AssignValues later leaves unbound keeps exactly what LoadData supplied.
			Return data
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Organization to Organization Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add an organization to organization relationship record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property

	End Class


	''' <summary>
	''' Assign Values holds one InArgument per writable field and changes only the form data object
	''' it is handed; it neither loads nor saves anything itself.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
	 "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
	 "RelationshipOrganizationToOrganizationAddForm (Assign Values)")> _
	Public NotInheritable Class RelationshipOrganizationToOrganizationAddFormAssignValues
		Inherits FormDataAssignValues(Of RelationshipOrganizationToOrganizationAddFormData)

		''' <summary>
		''' Each property name matches a field of the same name on the form data, so adding a field
		''' needs both a property here and a matching If block in AssignValuesToFormData.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property ENDDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property COMMENTS As InArgument(Of String)
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
		Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ISPARENTRELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
		Public Property ISPARENTRECIPROCAL As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' A field is written only when its argument is bound to an expression. Unbound arguments
		''' leave whatever the form data already holds, such as values from Load. A bound expression
		''' that yields Nothing still overwrites the field and clears it.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipOrganizationToOrganizationAddFormData)

			' Checking Expression rather than the value lets a workflow clear a field on purpose
			' by binding it to Nothing.
			If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
				' For example, if a workflow binds only STARTDATE and COMMENTS, just those two of
				' the fifteen fields change and the other thirteen keep their loaded values.
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If
			If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If
			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If
			' Start and end dates are copied independently as nullable values, so binding
			' STARTDATE leaves ENDDATE as it was, and the reverse also holds.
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
			' Every block stands alone and their order carries no meaning, because no field is
			' read while another is being written.
			If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			' Unlike most arguments here, this one is a plain Decimal. If it is bound to Nothing
			' it evaluates to 0 instead of clearing the field.
			If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
				fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
			End If
			' The same applies here: binding Nothing gives 0.
			If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
				fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
			End If
			If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
			End If
			If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
			End If
			' The two parent flags are checked separately, so binding ISPARENTRELATIONSHIP alone
			' leaves ISPARENTRECIPROCAL at its loaded value.
			If ISPARENTRELATIONSHIP.Expression IsNot Nothing Then
				fd.ISPARENTRELATIONSHIP = ISPARENTRELATIONSHIP.Get(context)
			End If
			If ISPARENTRECIPROCAL.Expression IsNot Nothing Then
				fd.ISPARENTRECIPROCAL = ISPARENTRECIPROCAL.Get(context)
			End If
		End Sub

	End Class

End Namespace
#End If
