' Defines two workflow activities for the individual-to-organization relationship add form, and
' both use the same form-data type. The first activity has a web API load override and also copies
' workflow arguments onto the form data. The second activity only does that copying, onto form
' data it is given. In both activities, each of the eleven InArgument properties maps to the
' form-data field of the same name, and a field is written only when its argument has an
' expression bound. The catalog properties return fixed strings that name the spec, the record
' type added and the context record type.
Imports System.Activities
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
	''' <summary>
	''' Exposes the same eleven arguments as the assign-values activity below and copies them the
	''' same way. A field added to one class is not picked up by the other.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationAddForm"), _
	 System.ComponentModel.Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class RelationshipIndividualToOrganizationAddForm
		Inherits AddForm(Of RelationshipIndividualToOrganizationAddFormData)

		''' <summary>
		''' Most arguments are nullable, so a bound expression can yield no value. Whether the
		''' argument is bound decides if the matching form field is written, not the value it
		''' yields.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property ISCONTACT As InArgument(Of Nullable(Of Boolean))
		Public Property ISPRIMARYCONTACT As InArgument(Of Nullable(Of Boolean))
		Public Property CONTACTTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of Nullable(Of Date))
		Public Property ENDDATE As InArgument(Of Nullable(Of Date))
		Public Property POSITION As InArgument(Of String)
		Public Property ISPRIMARYBUSINESS As InArgument(Of Nullable(Of Boolean))
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' Copies each bound argument into fd and leaves every unbound field as fd already held it.
		''' Example: if only STARTDATE and POSITION are bound, just those two fields change and the
		''' other nine keep their prior values. If STARTDATE is bound to an expression that yields
		''' Nothing, fd.STARTDATE is still overwritten and ends up empty.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipIndividualToOrganizationAddFormData)
			' Holds each argument's Expression in turn. A Nothing expression means the argument
			' was left unbound in the workflow.
			Dim a As Activity

			a = RECIPROCALCONSTITUENTID.Expression
			If a IsNot Nothing Then
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If

			a = RECIPROCALTYPECODEID.Expression
			If a IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If

			a = RELATIONSHIPTYPECODEID.Expression
			If a IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If

			a = ISCONTACT.Expression
			If a IsNot Nothing Then
				fd.ISCONTACT = ISCONTACT.Get(context)
			End If

			a = ISPRIMARYCONTACT.Expression
			If a IsNot Nothing Then
				fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
			End If

			a = CONTACTTYPECODEID.Expression
			If a IsNot Nothing Then
				fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
			End If

			a = STARTDATE.Expression
			If a IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If

			a = ENDDATE.Expression
			If a IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If

			a = POSITION.Expression
			If a IsNot Nothing Then
				' POSITION is a plain String, so a bound expression yielding Nothing writes
				' Nothing here, just as the nullable fields are cleared.
				fd.POSITION = POSITION.Get(context)
			End If

			a = ISPRIMARYBUSINESS.Expression
			If a IsNot Nothing Then
				fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
			End If

			a = ISMATCHINGGIFTRELATIONSHIP.Expression
			If a IsNot Nothing Then
				fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If

		End Sub

		''' <summary>
		''' Passes the provider and context record id straight to the web API client's LoadData and
		''' returns its form data unchanged. The client namespace is written out in full because the
		''' bare class name would resolve to this activity class itself.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipIndividualToOrganizationAddFormData
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToOrganizationAddForm.LoadData(provider, contextRecordId)
		End Function

#Region "Catalog Specification informaion"
		''' <summary>
		''' Returns a fixed string. None of the catalog properties compute anything, and all four
		''' match the load override's form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Relationship Individual to Organization Add Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add an individual to organization relationship record."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
		''' <summary>
		''' Reports Constituent as the context record type, next to Relationship as the type of
		''' record being added.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
#End Region

	End Class

	''' <summary>
	''' Works on the same form-data type but has no load or catalog overrides. It only copies bound
	''' arguments onto form data handed to it.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToOrganizationAddForm (Assign Values)")> _
	Public NotInheritable Class RelationshipIndividualToOrganizationAddFormAssignValues
		Inherits FormDataAssignValues(Of RelationshipIndividualToOrganizationAddFormData)

		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Nullable(Of Guid))
		Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property ISCONTACT As InArgument(Of Nullable(Of Boolean))
		Public Property ISPRIMARYCONTACT As InArgument(Of Nullable(Of Boolean))
		Public Property CONTACTTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of Nullable(Of Date))
		Public Property ENDDATE As InArgument(Of Nullable(Of Date))
		Public Property POSITION As InArgument(Of String)
		Public Property ISPRIMARYBUSINESS As InArgument(Of Nullable(Of Boolean))
		Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))

		''' <summary>
		''' Has the same body as the copy above, field for field. An unbound argument keeps the
		''' existing form value rather than clearing it.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipIndividualToOrganizationAddFormData)
			Dim a As Activity

			a = RECIPROCALCONSTITUENTID.Expression
			If a IsNot Nothing Then
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If

			a = RECIPROCALTYPECODEID.Expression
			If a IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If

			a = RELATIONSHIPTYPECODEID.Expression
			If a IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If

			a = ISCONTACT.Expression
			If a IsNot Nothing Then
				fd.ISCONTACT = ISCONTACT.Get(context)
			End If

			a = ISPRIMARYCONTACT.Expression
			If a IsNot Nothing Then
				fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
			End If

			a = CONTACTTYPECODEID.Expression
			If a IsNot Nothing Then
				fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
			End If

			a = STARTDATE.Expression
			If a IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If

			a = ENDDATE.Expression
			If a IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If

			a = POSITION.Expression
			If a IsNot Nothing Then
				fd.POSITION = POSITION.Get(context)
			End If

			a = ISPRIMARYBUSINESS.Expression
			If a IsNot Nothing Then
				fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
			End If

			a = ISMATCHINGGIFTRELATIONSHIP.Expression
			If a IsNot Nothing Then
				fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If

		End Sub
	End Class

End Namespace
