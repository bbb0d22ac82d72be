' Exposes a relationship configuration edit form as two workflow activities whose inputs map onto
' fields of RelationshipConfigurationEditFormData. RelationshipConfigurationEditForm gets the
' record's current values from the web API client's LoadData using the service provider and record
' ID. Its AssignValuesToFormData then overlays only the inputs a workflow author bound to an
' expression, so unbound fields keep the values already in the form data.
' RelationshipConfigurationEditFormAssignValues applies the same overlay but has no load step of
' its own. Both classes declare the same twelve inputs, and each input's attribute names the form
' data field it writes.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.UIModeling.Core
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports BBF = Eltelix.DorveTec.WebAPIExtensionMethods
Imports BBFS = Eltelix.DorveTec.ServerExtensions

Namespace EditForms.RelationshipConfiguration

	''' <summary>
	''' The edit form activity: the designer attribute ties it to EditFormDesigner, and the toolbox
	''' attribute gives its icon resource and label.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipConfigurationEditForm")> _
	Public NotInheritable Class RelationshipConfigurationEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData)

		''' <summary>
		''' Keep the attribute's field name, this property and its assignment in
		''' AssignValuesToFormData in step when adding or renaming a field.
		''' </summary>
		<AssignValuesToFormDataField("RELATIONSHIP")> _
		Public Property RELATIONSHIP As InArgument(Of String)

		''' <summary>
		''' Typed with the form data's nested GENDERCODEVALUES enumeration, so a bound expression
		''' must yield a value of that type.
		''' </summary>
		<AssignValuesToFormDataField("GENDERCODE")> _
		Public Property GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData.GENDERCODEVALUES)

		''' <summary>
		''' A nullable input bound to an expression that evaluates to Nothing writes Nothing into
		''' the field. Leaving the input unbound is different: the existing value stays.
		''' </summary>
		<AssignValuesToFormDataField("APPLIESTOINDIVIDUALS")> _
		Public Property APPLIESTOINDIVIDUALS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("APPLIESTOORGANIZATIONS")> _
		Public Property APPLIESTOORGANIZATIONS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("APPLIESTOGROUPS")> _
		Public Property APPLIESTOGROUPS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("APPLIESTOSTUDENTS")> _
		Public Property APPLIESTOSTUDENTS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOINDIVIDUALS")> _
		Public Property RELATESTOINDIVIDUALS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOORGANIZATIONS")> _
		Public Property RELATESTOORGANIZATIONS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOGROUPS")> _
		Public Property RELATESTOGROUPS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOSTUDENTS")> _
		Public Property RELATESTOSTUDENTS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("ISEMPLOYEERELATIONSHIP")> _
		Public Property ISEMPLOYEERELATIONSHIP As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("ISPEERRELATIONSHIPTYPE")> _
		Public Property ISPEERRELATIONSHIPTYPE As InArgument(Of Boolean?)

        ''' <summary>
        ''' Returns the stored values for recordId exactly as the web API client's LoadData produces
        ''' them for this provider.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad( _
                context As System.Activities.CodeActivityContext, _
                provider As DorveTecWebServiceProvider, _
                recordId As System.String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData

            ' Neither recordId nor the result is checked here; whatever LoadData returns or throws
            ' passes straight through.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Catalog metadata is fixed text and does not vary with the record being edited.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Relationship Configuration Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit a relationship type with configuration options."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship Configuration"
            End Get
        End Property
        ''' <summary>
        ''' Copies each bound input into fd one field at a time. Each check is independent, so
        ''' binding only RELATIONSHIP and APPLIESTOGROUPS changes just those two fields and leaves
        ''' the other ten as they already were in fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData)
            ' Expression is Nothing when the input was never bound, which separates "not set" from
            ' "set to Nothing"; Get evaluates the bound expression in this context. Each property
            ' must hold an InArgument instance, because reading Expression through Nothing would
            ' throw.
            If RELATIONSHIP.Expression IsNot Nothing Then
                fd.RELATIONSHIP = RELATIONSHIP.Get(context)
            End If
            If GENDERCODE.Expression IsNot Nothing Then
                fd.GENDERCODE = GENDERCODE.Get(context)
            End If
            If APPLIESTOINDIVIDUALS.Expression IsNot Nothing Then
                fd.APPLIESTOINDIVIDUALS = APPLIESTOINDIVIDUALS.Get(context)
            End If
            If APPLIESTOORGANIZATIONS.Expression IsNot Nothing Then
                fd.APPLIESTOORGANIZATIONS = APPLIESTOORGANIZATIONS.Get(context)
            End If
            If APPLIESTOGROUPS.Expression IsNot Nothing Then
                fd.APPLIESTOGROUPS = APPLIESTOGROUPS.Get(context)
            End If
            If APPLIESTOSTUDENTS.Expression IsNot Nothing Then
                fd.APPLIESTOSTUDENTS = APPLIESTOSTUDENTS.Get(context)
            End If
            If RELATESTOINDIVIDUALS.Expression IsNot Nothing Then
                fd.RELATESTOINDIVIDUALS = RELATESTOINDIVIDUALS.Get(context)
            End If
            If RELATESTOORGANIZATIONS.Expression IsNot Nothing Then
                fd.RELATESTOORGANIZATIONS = RELATESTOORGANIZATIONS.Get(context)
            End If
            If RELATESTOGROUPS.Expression IsNot Nothing Then
                fd.RELATESTOGROUPS = RELATESTOGROUPS.Get(context)
            End If
            If RELATESTOSTUDENTS.Expression IsNot Nothing Then
                fd.RELATESTOSTUDENTS = RELATESTOSTUDENTS.Get(context)
            End If
            If ISEMPLOYEERELATIONSHIP.Expression IsNot Nothing Then
                fd.ISEMPLOYEERELATIONSHIP = ISEMPLOYEERELATIONSHIP.Get(context)
            End If
            If ISPEERRELATIONSHIPTYPE.Expression IsNot Nothing Then
                fd.ISPEERRELATIONSHIPTYPE = ISPEERRELATIONSHIPTYPE.Get(context)
            End If

        End Sub
	End Class

	''' <summary>
	''' Assign-values activity for the same form data. It has the same inputs and assignment logic
	''' as the edit form, but no ExecuteDataFormLoad override.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipConfigurationEditForm (Assign Values)")> _
	Public NotInheritable Class RelationshipConfigurationEditFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData)

		''' <summary>
		''' Mirrors the edit form's inputs; a field added to one class needs the same property and
		''' assignment in the other for both activities to accept the same inputs.
		''' </summary>
		<AssignValuesToFormDataField("RELATIONSHIP")> _
		Public Property RELATIONSHIP As InArgument(Of String)

		<AssignValuesToFormDataField("GENDERCODE")> _
		Public Property GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData.GENDERCODEVALUES)

		<AssignValuesToFormDataField("APPLIESTOINDIVIDUALS")> _
		Public Property APPLIESTOINDIVIDUALS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("APPLIESTOORGANIZATIONS")> _
		Public Property APPLIESTOORGANIZATIONS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("APPLIESTOGROUPS")> _
		Public Property APPLIESTOGROUPS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("APPLIESTOSTUDENTS")> _
		Public Property APPLIESTOSTUDENTS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOINDIVIDUALS")> _
		Public Property RELATESTOINDIVIDUALS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOORGANIZATIONS")> _
		Public Property RELATESTOORGANIZATIONS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOGROUPS")> _
		Public Property RELATESTOGROUPS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("RELATESTOSTUDENTS")> _
		Public Property RELATESTOSTUDENTS As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("ISEMPLOYEERELATIONSHIP")> _
		Public Property ISEMPLOYEERELATIONSHIP As InArgument(Of Boolean?)

		<AssignValuesToFormDataField("ISPEERRELATIONSHIPTYPE")> _
		Public Property ISPEERRELATIONSHIPTYPE As InArgument(Of Boolean?)
		''' <summary>
		''' Same overlay as the edit form's override: a bound ISPEERRELATIONSHIPTYPE that evaluates
		''' to True sets only that field, and every unbound field is left untouched.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationEditFormData)
			If RELATIONSHIP.Expression IsNot Nothing Then
				fd.RELATIONSHIP = RELATIONSHIP.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
			If APPLIESTOINDIVIDUALS.Expression IsNot Nothing Then
				fd.APPLIESTOINDIVIDUALS = APPLIESTOINDIVIDUALS.Get(context)
			End If
			If APPLIESTOORGANIZATIONS.Expression IsNot Nothing Then
				fd.APPLIESTOORGANIZATIONS = APPLIESTOORGANIZATIONS.Get(context)
			End If
			If APPLIESTOGROUPS.Expression IsNot Nothing Then
				fd.APPLIESTOGROUPS = APPLIESTOGROUPS.Get(context)
			End If
			If APPLIESTOSTUDENTS.Expression IsNot Nothing Then
				fd.APPLIESTOSTUDENTS = APPLIESTOSTUDENTS.Get(context)
			End If
			If RELATESTOINDIVIDUALS.Expression IsNot Nothing Then
				fd.RELATESTOINDIVIDUALS = RELATESTOINDIVIDUALS.Get(context)
			End If
			If RELATESTOORGANIZATIONS.Expression IsNot Nothing Then
				fd.RELATESTOORGANIZATIONS = RELATESTOORGANIZATIONS.Get(context)
			End If
			If RELATESTOGROUPS.Expression IsNot Nothing Then
				fd.RELATESTOGROUPS = RELATESTOGROUPS.Get(context)
			End If
			If RELATESTOSTUDENTS.Expression IsNot Nothing Then
				fd.RELATESTOSTUDENTS = RELATESTOSTUDENTS.Get(context)
			End If
			If ISEMPLOYEERELATIONSHIP.Expression IsNot Nothing Then
				fd.ISEMPLOYEERELATIONSHIP = ISEMPLOYEERELATIONSHIP.Get(context)
			End If
			' Last of the twelve checks; their order has no effect because each one writes a
			' different field.
			If ISPEERRELATIONSHIPTYPE.Expression IsNot Nothing Then
				fd.ISPEERRELATIONSHIPTYPE = ISPEERRELATIONSHIPTYPE.Get(context)
			End If

		End Sub
	End Class
End Namespace
