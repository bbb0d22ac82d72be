' Copies the values bound to this activity's workflow arguments onto a phone edit form data object
' that is already held, so that a workflow can change chosen fields of that object. It uses the
' same argument list and the same guarded copying as ConstituentDataReviewPhoneEditDataForm, but
' it loads no record itself. The form data object arrives through the fd parameter of the
' overridden method. Any field whose argument is left unbound keeps the value fd already had.
#Region "Imports statements"
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
#End Region

Namespace EditForms.Phone
	''' <summary>
	''' This sealed activity's properties map by name to the fields of the form data type, so its
	''' argument set must stay in step with that type and with the edit form activity.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewPhoneEditDataForm (Assign Values)")> _
	Public NotInheritable Class ConstituentDataReviewPhoneEditDataFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentDataReviewPhoneEditDataFormData)

		''' <summary>
		''' Each argument is optional; when no expression is bound to it, its Expression stays
		''' Nothing and the matching field of fd is skipped.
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
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentDataReviewPhoneEditDataFormData)
			' The Expression check tells "not bound" apart from "bound to Nothing". An unbound
			' PHONETYPECODEID leaves fd's existing code untouched, while an argument bound to an
			' expression that yields Nothing writes Nothing into fd and clears the field. Each
			' block is independent, so their order does not change the result.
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
			' Like every other field, the rollback reason is copied only when its argument is
			' bound; otherwise fd keeps the value it already carried.
			If (CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then
				fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
			End If
			If (SEASONALSTARTDATE.Expression IsNot Nothing) Then
				fd.SEASONALSTARTDATE = SEASONALSTARTDATE.Get(context)
			End If
			' A new field needs both a property above and a guarded block here; a property without
			' a block is never copied to fd.
			If (SEASONALENDDATE.Expression IsNot Nothing) Then
				fd.SEASONALENDDATE = SEASONALENDDATE.Get(context)
			End If
		End Sub
	End Class
End Namespace
