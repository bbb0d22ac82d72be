' Exposes the individual biographical edit form as a workflow activity, compiled only when the
' SILVERLIGHT symbol is not defined. Each biographical field is an optional workflow input
' argument. ExecuteDataFormLoad fetches the record through the web API client.
' AssignValuesToFormData writes onto the form data only those fields whose arguments a workflow
' author bound. The CatalogSpec properties return fixed strings describing the spec.
#If Not SILVERLIGHT Then
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Constituent
''' <summary>
''' The Designer attribute chooses the editing surface for this activity, and the toolbox attribute
''' gives the icon resource and the display name.
''' </summary>
<ComponentModel.Designer(GetType(EditFormDesigner))>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualBiographicalEditForm2")> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualBiographicalEditForm2
	Inherits EditForm(Of IndividualBiographicalEditForm2Data)

	''' <summary>
	''' Each property is an InArgument so that it can be bound to a workflow expression; a field
	''' whose argument is left unbound keeps its loaded value.
	''' </summary>
	Public Property LASTNAME As InArgument(Of String)
	Public Property FIRSTNAME As InArgument(Of String)
	Public Property MIDDLENAME As InArgument(Of String)
	Public Property MAIDENNAME As InArgument(Of String)
	Public Property NICKNAME As InArgument(Of String)
	Public Property TITLECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
	Public Property SUFFIXCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
	Public Property GENDERCODE As InArgument(Of IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
	Public Property BIRTHDATE As InArgument(Of FuzzyDate)
	Public Property GIVESANONYMOUSLY As InArgument(Of Global.System.Nullable(Of Boolean))
	Public Property PICTURE As InArgument(Of Global.System.Byte())
	Public Property PICTURETHUMBNAIL As InArgument(Of Global.System.Byte())
	Public Property PICTURECHANGED As InArgument(Of Global.System.Nullable(Of Boolean))
	Public Property WEBADDRESS As InArgument(Of String)
	Public Property MARITALSTATUSCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
	Public Property JOBTITLE As InArgument(Of String)

	''' <summary>
	''' The test is on Expression, not on the value, so unbound and bound-to-Nothing differ. With
	''' only LASTNAME bound to "Smith", fd.LASTNAME becomes "Smith" and the other fifteen fields
	''' stay as they were. A FIRSTNAME bound to an expression that yields Nothing clears that field
	''' instead.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As IndividualBiographicalEditForm2Data)

		If LASTNAME.Expression IsNot Nothing Then fd.LASTNAME = LASTNAME.Get(context)
		If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
		If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
		If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
		If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
		If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
		If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
		If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
		If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
		If GIVESANONYMOUSLY.Expression IsNot Nothing Then fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
		If PICTURE.Expression IsNot Nothing Then fd.PICTURE = PICTURE.Get(context)
		If PICTURETHUMBNAIL.Expression IsNot Nothing Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
		If PICTURECHANGED.Expression IsNot Nothing Then fd.PICTURECHANGED = PICTURECHANGED.Get(context)
		If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
		If MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
		If JOBTITLE.Expression IsNot Nothing Then fd.JOBTITLE = JOBTITLE.Get(context)

	End Sub

	''' <summary>
	''' Passes the provider and record id unchanged to the client's LoadData for Form 2 and returns
	''' its result as is. No exception is caught, so errors from the web call propagate to the
	''' caller.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As IndividualBiographicalEditForm2Data
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm2.LoadData(provider, recordId)
	End Function


	''' <summary>
	''' Catalog metadata as constants; the Form 3 activities return the same description and record
	''' type, and a name that differs only in the form number.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Individual Biographical Edit Form 2"
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This dataform template is used to edit biographical information for an individual."
		End Get
	End Property
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Constituent"
		End Get
	End Property

End Class

End Namespace
#End If
