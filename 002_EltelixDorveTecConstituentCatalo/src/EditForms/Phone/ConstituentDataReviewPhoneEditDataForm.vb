#Region "Imports statements"
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

#End Region

Namespace EditForms.Phone
	''' <summary>
	'''	This activity is used in the Constituent Data Review business process to edit Phone data form.  This is an edit activity that only supports
	'''	editing existing records; new records cannot be added with this activity.  The primary record is loaded automatically from the auditing
	'''	tables.  The editing can be canceled by passing a value to the rollbacks reason argument.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewPhoneEditDataForm")> _
	<Designer(GetType(EditFormDesigner))> _
	Public NotInheritable Class ConstituentDataReviewPhoneEditDataForm
		Inherits EditForm(Of ConstituentDataReviewPhoneEditDataFormData)

		''' <summary>
		''' This is the same argument set as the assign-values activity. Keep the two lists, and
		''' their assignment blocks, in step when adding or removing a field.
		''' </summary>
		Public Property PHONETYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property NUMBER As InArgument(Of String)
		Public Property PRIMARY As InArgument(Of Nullable(Of Boolean))
		Public Property DONOTCALL As InArgument(Of Nullable(Of Boolean))
		Public Property UPDATEMATCHINGSPOUSEPHONE As InArgument(Of Nullable(Of Boolean))
		Public Property UPDATEMATCHINGHOUSEHOLDPHONE As InArgument(Of Nullable(Of Boolean))
		Public Property STARTTIME As InArgument(Of HourMinute)
		Public Property ENDTIME As InArgument(Of HourMinute)
		Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
		Public Property INFOSOURCECOMMENTS As InArgument(Of String)
		Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))
		Public Property STARTDATE As InArgument(Of Nullable(Of Date))
		Public Property ENDDATE As InArgument(Of Nullable(Of Date))
		Public Property DONOTCALLREASONCODEID As InArgument(Of Nullable(Of Guid))
		Public Property ISCONFIDENTIAL As InArgument(Of Nullable(Of Boolean))
		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Nullable(Of Guid))
		Public Property SEASONALSTARTDATE As InArgument(Of MonthDay)
		Public Property SEASONALENDDATE As InArgument(Of MonthDay)

		''' <summary>
		''' Responsible for assigning the values from the activity arguments to the data form data object.
		''' </summary>
		''' <param name="context">The context object that provides access to activity argument values.</param>
		''' <param name="fd">The data form data object that will be assigned values from the activity arguments.</param>
		''' <remarks>This method should only be overriden in partial classes within the same assembly.</remarks>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentDataReviewPhoneEditDataFormData)
			' As in the assign-values activity, an argument with no expression leaves whatever
			' value fd already holds for that field. Binding an argument to an expression that
			' yields Nothing replaces that value with Nothing rather than keeping it.
			If (PHONETYPECODEID.Expression IsNot Nothing) Then
				fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
			End If
			If (NUMBER.Expression IsNot Nothing) Then
				fd.NUMBER = NUMBER.Get(context)
			End If
			If (PRIMARY.Expression IsNot Nothing) Then
				fd.PRIMARY = PRIMARY.Get(context)
			End If
			If (DONOTCALL.Expression IsNot Nothing) Then
				fd.DONOTCALL = DONOTCALL.Get(context)
			End If
			If (UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing) Then
				fd.UPDATEMATCHINGSPOUSEPHONE = UPDATEMATCHINGSPOUSEPHONE.Get(context)
			End If
			If (UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing) Then
				fd.UPDATEMATCHINGHOUSEHOLDPHONE = UPDATEMATCHINGHOUSEHOLDPHONE.Get(context)
			End If
			If (STARTTIME.Expression IsNot Nothing) Then
				fd.STARTTIME = STARTTIME.Get(context)
			End If
			If (ENDTIME.Expression IsNot Nothing) Then
				fd.ENDTIME = ENDTIME.Get(context)
			End If
			If (INFOSOURCECODEID.Expression IsNot Nothing) Then
				fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
			End If
			If (INFOSOURCECOMMENTS.Expression IsNot Nothing) Then
				fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
			End If
			If (COUNTRYID.Expression IsNot Nothing) Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If
			If (STARTDATE.Expression IsNot Nothing) Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If (ENDDATE.Expression IsNot Nothing) Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			If (DONOTCALLREASONCODEID.Expression IsNot Nothing) Then
				fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
			End If
			If (ISCONFIDENTIAL.Expression IsNot Nothing) Then
				fd.ISCONFIDENTIAL = ISCONFIDENTIAL.Get(context)
			End If
			' Binding this argument is how the cancellation described in the class summary is
			' requested. This method only copies the id and makes no decision based on it.
			If (CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then
				fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
			End If
			If (SEASONALSTARTDATE.Expression IsNot Nothing) Then
				fd.SEASONALSTARTDATE = SEASONALSTARTDATE.Get(context)
			End If
			If (SEASONALENDDATE.Expression IsNot Nothing) Then
				fd.SEASONALENDDATE = SEASONALENDDATE.Get(context)
			End If
		End Sub

		''' <summary>
		''' Responsible for loading the data form data for the data form.
		''' </summary>
		''' <param name="context">The context object that provides access to activity argument values.</param>
		''' <param name="provider">The provider that can be used to make web api requests.</param>
		''' <param name="recordId">The record ID of the record being loaded.</param>
		''' <returns>The data form data object used to populate the data form.</returns>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentDataReviewPhoneEditDataFormData
			' The call is fully qualified because this activity class has the same name as the web
			' API client class. Inside the class, an unqualified
			' ConstituentDataReviewPhoneEditDataForm refers to the activity itself, which has no
			' LoadData member.
			Dim record As ConstituentDataReviewPhoneEditDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.ConstituentDataReviewPhoneEditDataForm.LoadData(provider, recordId)
			' Whatever LoadData returns goes to the base class unchanged. No field is defaulted or
			' checked here, so every value the workflow does not bind stays as loaded.
			Return record
		End Function

		''' <summary>
		''' Gets the catalog spec name
		''' </summary>
		''' <returns>The catalog spec name.</returns>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' These catalog strings are fixed text for the base class. This name differs from
				' the toolbox label "ConstituentDataReviewPhoneEditDataForm", so changing one does
				' not change the other.
				Return "Constituent Data Review Phone Edit Data Form"
			End Get
		End Property

		''' <summary>
		''' Gets the catalog spec description
		''' </summary>
		''' <returns>The catalog spec description.</returns>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit a phone number, loading in data from an audit record."
			End Get
		End Property

		''' <summary>
		''' Gets the catalog spec record type
		''' </summary>
		''' <returns>The catalog spec record type.</returns>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Phone"
			End Get
		End Property

	End Class
End Namespace
