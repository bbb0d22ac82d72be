' Exposes the interaction media link edit form to workflows through four activity classes built on
' the same form data type. The full edit form class loads data by passing the provider and record
' ID to the client's LoadData, and it copies five optional arguments into that data. The Load
' class repeats only the loading step, and the Assign Values class repeats only the copying step.
' The Save class adds nothing beyond its catalog strings. The three classes that override the
' catalog strings return identical name, description and record type values, so they all describe
' one catalog spec.
Option Strict Off
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.Runtime.CompilerServices
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.InteractionMediaLink
		
	''' <summary>
	''' The designer, toolbox image resource and label given here set this class apart from its
	''' Load, Save and Assign Values siblings. Each sibling names a different designer or image.
	''' </summary>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMediaLinkEditForm")> _
	Public NotInheritable Class InteractionMediaLinkEditForm
		Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData)
		''' <summary>
		''' Text that will identify this media file in lists of interactions.
		''' </summary>
		''' <remarks></remarks>
		Public Property TITLE() As InArgument(Of String)
		''' <summary>
		''' The date this link was created.
		''' </summary>
		''' <remarks></remarks>
		Public Property DATEENTERED() As InArgument(Of System.Nullable(Of Date))
		''' <summary>
		''' This field contains a link to a resource on disk or on the web.
		''' </summary>
		''' <remarks></remarks>
		Public Property MEDIAURL() As InArgument(Of String)
		''' <summary>
		''' This is the system ID of the individual creating the interaction media link.
		''' </summary>
		''' <remarks></remarks>
		Public Property AUTHORID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' This defines the loose type of the link, which may be defined by the client.
		''' </summary>
		''' <remarks></remarks>
		Public Property MEDIALINKTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Each argument is applied only when an expression is bound to it, so a workflow may set
		''' any subset. For example, binding only TITLE and MEDIAURL changes those two fields and
		''' leaves DATEENTERED, AUTHORID and MEDIALINKTYPECODEID as fd already held them. The five
		''' checks are independent, so their order does not matter.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData)
			If (Not (Me.TITLE.Expression) Is Nothing) Then
				fd.TITLE = Me.TITLE.Get(context)
			End If
			' The check tests whether an expression is bound, not what it evaluates to. A bound
			' expression that yields no date still runs the assignment and clears the field; only
			' an unbound argument is skipped.
			If (Not (Me.DATEENTERED.Expression) Is Nothing) Then
				fd.DATEENTERED = Me.DATEENTERED.Get(context)
			End If
			If (Not (Me.MEDIAURL.Expression) Is Nothing) Then
				fd.MEDIAURL = Me.MEDIAURL.Get(context)
			End If
			If (Not (Me.AUTHORID.Expression) Is Nothing) Then
				fd.AUTHORID = Me.AUTHORID.Get(context)
			End If
			If (Not (Me.MEDIALINKTYPECODEID.Expression) Is Nothing) Then
				fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
			End If
			Dim Value4 As System.Nullable(Of Date)
			Dim Value5 As System.Nullable(Of System.Guid)
		End Sub
		''' <summary>
		''' Uses the same delegation as the Load class below. Both call the client's shared LoadData
		''' with the provider and string record ID and return its object as is, so both activities
		''' fetch identical data.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditForm.LoadData(provider, recordId)
			Return fd
		End Function
		''' <summary>
		''' These three strings repeat verbatim in the Load and Save classes. Editing one without
		''' the others would make the variants report different catalog specs for the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Media Link Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a given interaction media link."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Media Link"
			End Get
		End Property
	End Class

	''' <summary>
	''' Offers only the data fetch and declares no argument properties for field values, so reading
	''' a record needs no field bindings.
	''' </summary>
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionMediaLinkEditForm (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class InteractionMediaLinkEditFormLoad
		Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData)
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData
			Dim fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData
			fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditForm.LoadData(provider, recordId)
			Return fd
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Media Link Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a given interaction media link."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Media Link"
			End Get
		End Property
	End Class

	''' <summary>
	''' Declares no members other than the three catalog strings. Everything this activity does to
	''' submit form data therefore comes from the EditFormSave base class.
	''' </summary>
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMediaLinkEditForm (Save)")> _
	Public NotInheritable Class InteractionMediaLinkEditFormSave
		Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData)
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Interaction Media Link Edit Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is for editing a given interaction media link."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Interaction Media Link"
			End Get
		End Property
	End Class

	''' <summary>
	''' Unlike the other three classes here, this one has no Designer attribute. It carries the same
	''' five argument properties as the edit form, with matching types.
	''' </summary>
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionMediaLinkEditForm (Assign Values)")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionMediaLinkEditFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData)
		''' <summary>
		''' Text that will identify this media file in lists of interactions.
		''' </summary>
		''' <remarks></remarks>
		Public Property TITLE() As InArgument(Of String)
		''' <summary>
		''' The date this link was created.
		''' </summary>
		''' <remarks></remarks>
		Public Property DATEENTERED() As InArgument(Of System.Nullable(Of Date))
		''' <summary>
		''' This field contains a link to a resource on disk or on the web.
		''' </summary>
		''' <remarks></remarks>
		Public Property MEDIAURL() As InArgument(Of String)
		''' <summary>
		''' This is the system ID of the individual creating the interaction media link.
		''' </summary>
		''' <remarks></remarks>
		Public Property AUTHORID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' This defines the loose type of the link, which may be defined by the client.
		''' </summary>
		''' <remarks></remarks>
		Public Property MEDIALINKTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' Duplicates the edit form's copying logic line for line. A field added to or removed from
		''' one class needs the same change in the other, or the two activities will no longer set
		''' the same fields.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionMediaLink.InteractionMediaLinkEditFormData)
			If (Not (Me.TITLE.Expression) Is Nothing) Then
				fd.TITLE = Me.TITLE.Get(context)
			End If
			If (Not (Me.DATEENTERED.Expression) Is Nothing) Then
				fd.DATEENTERED = Me.DATEENTERED.Get(context)
			End If
			If (Not (Me.MEDIAURL.Expression) Is Nothing) Then
				fd.MEDIAURL = Me.MEDIAURL.Get(context)
			End If
			If (Not (Me.AUTHORID.Expression) Is Nothing) Then
				fd.AUTHORID = Me.AUTHORID.Get(context)
			End If
			If (Not (Me.MEDIALINKTYPECODEID.Expression) Is Nothing) Then
				fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
			End If
			Dim Value4 As System.Nullable(Of Date)
			Dim Value5 As System.Nullable(Of System.Guid)
		End Sub
	End Class

End Namespace
