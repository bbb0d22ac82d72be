' Defines a workflow activity for the student-to-individual relationship add form. It holds nine
' optional workflow arguments, one per form-data field. ExecuteDataFormLoad gets the form data for
' a context record from the web API client. AssignValuesToFormData then copies onto that data only
' the arguments that have an expression bound. The catalog spec properties give the form's name,
' description, record type and context record type.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship
	<Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<Designer(GetType(AddFormDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StudentToIndividualRelationshipAddDataForm")>
	Public NotInheritable Class StudentToIndividualRelationshipAddDataForm
	Inherits AddForm(Of StudentToIndividualRelationshipAddDataFormData)
		''' <summary>
		''' Each argument is nullable, so "bound but evaluates to Nothing" is a value this activity
		''' can pass on. That is different from "not bound", which AssignValuesToFormData skips.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument (Of Global.System.Nullable(Of Global.System.Guid))
		Public Property RECIPROCALTYPECODEID As InArgument (Of Global.System.Nullable(Of Global.System.Guid))
		Public Property RELATIONSHIPTYPECODEID As InArgument (Of Global.System.Nullable(Of Global.System.Guid))
		Public Property ISSPOUSE As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property COPYPRIMARYINFORMATION As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property SKIP_ADDING_SECURITYGROUPS As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property SKIP_ADDING_SITES As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		Public Property COMMENTS As InArgument (Of String)
		Public Property ISEMERGENCYCONTACT As InArgument (Of Global.System.Nullable(Of Global.System.Boolean))
		''' <summary>
		''' Copies bound arguments onto fd one field at a time, in a fixed order, and leaves unbound
		''' fields as they were. For example, if only ISSPOUSE is bound to True, fd.ISSPOUSE becomes
		''' True and the other eight fields keep their earlier values.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As StudentToIndividualRelationshipAddDataFormData)
		' The Expression check is what lets a field stay unchanged. Without it, every unbound
		' argument would read as Nothing and overwrite fd. Each property must hold an InArgument
		' object, since its Expression is read directly.
		If Not RECIPROCALCONSTITUENTID.Expression Is Nothing Then
			fd.RECIPROCALCONSTITUENTID  = RECIPROCALCONSTITUENTID.Get(context)
		End If
		If Not RECIPROCALTYPECODEID.Expression Is Nothing Then
			fd.RECIPROCALTYPECODEID  = RECIPROCALTYPECODEID.Get(context)
		End If
		If Not RELATIONSHIPTYPECODEID.Expression Is Nothing Then
			fd.RELATIONSHIPTYPECODEID  = RELATIONSHIPTYPECODEID.Get(context)
		End If
		If Not ISSPOUSE.Expression Is Nothing Then
			fd.ISSPOUSE  = ISSPOUSE.Get(context)
		End If
		If Not COPYPRIMARYINFORMATION.Expression Is Nothing Then
			fd.COPYPRIMARYINFORMATION  = COPYPRIMARYINFORMATION.Get(context)
		End If
		If Not SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then
			fd.SKIP_ADDING_SECURITYGROUPS  = SKIP_ADDING_SECURITYGROUPS.Get(context)
		End If
		If Not SKIP_ADDING_SITES.Expression Is Nothing Then
			fd.SKIP_ADDING_SITES  = SKIP_ADDING_SITES.Get(context)
		End If
		' COMMENTS is a plain String rather than a Nullable, but the same rule applies: it is
		' written only when an expression is bound.
		If Not COMMENTS.Expression Is Nothing Then
			fd.COMMENTS  = COMMENTS.Get(context)
		End If
		If Not ISEMERGENCYCONTACT.Expression Is Nothing Then
			fd.ISEMERGENCYCONTACT  = ISEMERGENCYCONTACT.Get(context)
		End If
		End Sub
		''' <summary>
		''' Passes provider and contextRecordId unchanged to the client's LoadData and returns its
		''' result as is. The id stays a string and is not parsed here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As StudentToIndividualRelationshipAddDataFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.StudentToIndividualRelationshipAddDataForm.LoadData(provider, contextRecordId)
		End Function
		''' <summary>
		''' These four fixed strings are repeated word for word in the Load and Save activities, so
		''' changing the form's catalog text means editing each copy.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Student To Individual Relationship Add Data Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add a individual/faculty relationship to a student."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
