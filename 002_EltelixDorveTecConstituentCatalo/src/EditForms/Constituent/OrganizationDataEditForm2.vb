' Exposes an organization edit data form as a single workflow activity that loads a constituent's
' organization data and overlays values supplied through workflow arguments. ExecuteDataFormLoad
' fetches the form data for a record id through the web service provider. AssignValuesToFormData
' writes each bound argument onto a form-data object of the same type. The catalog properties name
' and describe the form for the designer.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.Constituent
	''' <summary>
	''' These attributes place the activity in the toolbox with a fixed icon resource and display
	''' name, and attach EditFormDesigner for design-time editing.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","OrganizationDataEditForm2")>  _
	<System.ComponentModel.Designer(GetType(EditFormDesigner))>  _
	Public NotInheritable Class OrganizationDataEditForm2
		Inherits EditForm(Of WebApiClient.EditForms.Constituent.OrganizationDataEditForm2Data)
		
		''' <summary>
		''' Each argument mirrors one form-data field. With the nullable types, a bound expression
		''' can set a field to Nothing, which is not the same as leaving the argument unbound.
		''' </summary>
		Public Property ORGANIZATIONNAME As InArgument(Of String)
		Public Property INDUSTRYCODEID As InArgument(Of Guid?)
		Public Property NUMEMPLOYEES As InArgument(Of Integer?)
		Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
		Public Property PARENTCORPID As InArgument(Of Guid?)
		Public Property PICTURE As InArgument(Of Byte())
		Public Property PICTURETHUMBNAIL As InArgument(Of Byte())
		Public Property PICTURECHANGED As InArgument(Of Boolean?)
		Public Property WEBADDRESS As InArgument(Of String)
		Public Property ISPRIMARY As InArgument(Of Boolean?)
		
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WebApiClient.EditForms.Constituent.OrganizationDataEditForm2Data)
			' An argument is copied only when an expression is bound to it, so a field with an
			' unbound argument keeps whatever the form data already holds. For example, binding
			' only WEBADDRESS changes that one field and leaves the other nine untouched.
			If (Me.ORGANIZATIONNAME.Expression IsNot Nothing) Then fd.ORGANIZATIONNAME = Me.ORGANIZATIONNAME.Get(context)
			If (Me.INDUSTRYCODEID.Expression IsNot Nothing) Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
			If (Me.NUMEMPLOYEES.Expression IsNot Nothing) Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
			If (Me.NUMSUBSIDIARIES.Expression IsNot Nothing) Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
			If (Me.PARENTCORPID.Expression IsNot Nothing) Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
			If (Me.PICTURE.Expression IsNot Nothing) Then fd.PICTURE = Me.PICTURE.Get(context)
			If (Me.PICTURETHUMBNAIL.Expression IsNot Nothing) Then fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
			If (Me.PICTURECHANGED.Expression IsNot Nothing) Then fd.PICTURECHANGED = Me.PICTURECHANGED.Get(context)
			If (Me.WEBADDRESS.Expression IsNot Nothing) Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
			If (Me.ISPRIMARY.Expression IsNot Nothing) Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
		End Sub
	
		Protected Overrides Function ExecuteDataFormLoad( _
				context As CodeActivityContext, _
				provider As DorveTecWebServiceProvider, _
				recordId As String) As WebApiClient.EditForms.Constituent.OrganizationDataEditForm2Data
			' The provider and record id are passed straight to the client's LoadData, and its
			' result is returned unchanged.
			Dim fd As WebApiClient.EditForms.Constituent.OrganizationDataEditForm2Data = WebApiClient.EditForms.Constituent.OrganizationDataEditForm2.LoadData(provider, recordId)
			Return fd
		End Function
	
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Data Edit Form 2"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to organization data."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class

End Namespace
