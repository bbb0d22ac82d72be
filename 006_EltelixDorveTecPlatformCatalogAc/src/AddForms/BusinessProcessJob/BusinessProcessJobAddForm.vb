' A workflow activity that prepares the add form for a business process job. Workflow authors bind
' its InArgument properties. AssignValuesToFormData then copies each bound value onto the
' same-named field of a BusinessProcessJobAddFormData, so the scheduling fields can be set from
' workflow expressions. ExecuteDataFormLoad gets that form data object from the web API client's
' LoadData, using the provider and context record id. The CatalogSpec properties return fixed text
' that names the form and its record types.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.BusinessProcessJob
	
	''' <summary>
	''' The Designer attribute sets AddFormDesigner as the designer used when this activity is
	''' edited in a workflow designer. The toolbox attribute gives the embedded icon resource name
	''' and the label shown for the activity.
	''' </summary>
	<Designer(GetType(AddFormDesigner)),  _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessJobAddForm"),  _
	 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BusinessProcessJobAddForm
		Inherits AddForm(Of BusinessProcessJobAddFormData)
		
		''' <summary>
		''' Each argument property must hold an InArgument instance, even an unbound one, because
		''' AssignValuesToFormData reads its Expression member and a Nothing property would throw a
		''' NullReferenceException.
		''' </summary>
		Public Property BUSINESSPROCESSTYPE As InArgument(Of String)
		
		Public Property JOBNAME As InArgument(Of String)
		
		Public Property DESCRIPTION As InArgument(Of String)
		
		''' <summary>
		''' The enum-typed arguments use the value enums nested in BusinessProcessJobAddFormData, so
		''' the evaluated value is assigned to the form data field with no conversion.
		''' </summary>
		Public Property SCHEDULEFREQUENCYTYPE As InArgument(Of BusinessProcessJobAddFormData.SCHEDULEFREQUENCYTYPEVALUES)
		
		''' <summary>
		''' Nullable arguments let a bound expression evaluate to Nothing, which then overwrites the
		''' form data field with Nothing rather than leaving it alone.
		''' </summary>
		Public Property ENABLESCHEDULE As InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' The date and the time of a one-time schedule are separate Nullable Date arguments, and
		''' each is copied on its own.
		''' </summary>
		Public Property SCHEDULEONCEDATE As InArgument(Of System.Nullable(Of Date))
		
		Public Property SCHEDULEONCETIME As InArgument(Of System.Nullable(Of Date))
		
		Public Property SCHEDULEFREQUENCYEVERY As InArgument(Of System.Nullable(Of Integer))
		
		Public Property SCHEDULEFREQUENCYINTERVAL As InArgument(Of System.Nullable(Of Integer))
		
		''' <summary>
		''' The seven weekday flags are independent arguments, each copied only when bound.
		''' </summary>
		Public Property SCHEDULEWEEKLYMONDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEWEEKLYTUESDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEWEEKLYWEDNESDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEWEEKLYTHURSDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEWEEKLYFRIDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEWEEKLYSATURDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEWEEKLYSUNDAY As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEFREQUENCYMONTHLYISRELATIVE As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEFREQUENCYMONTHLYINTERVAL As InArgument(Of System.Nullable(Of Integer))
		
		Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL As InArgument(Of BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVALVALUES)
		
		Public Property SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY As InArgument(Of BusinessProcessJobAddFormData.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCYVALUES)
		
		Public Property SCHEDULEFREQUENCYSUBDAYTYPE As InArgument(Of BusinessProcessJobAddFormData.SCHEDULEFREQUENCYSUBDAYTYPEVALUES)
		
		Public Property SCHEDULEFREQUENCYSUBDAYISRELATIVE As InArgument(Of System.Nullable(Of Boolean))
		
		Public Property SCHEDULEFREQUENCYSUBDAYINTERVAL As InArgument(Of System.Nullable(Of Integer))
		
		Public Property SCHEDULEACTIVESTARTTIME As InArgument(Of System.Nullable(Of Date))
		
		Public Property SCHEDULEACTIVEENDTIME As InArgument(Of System.Nullable(Of Date))
		
		Public Property SCHEDULEACTIVESTARTDATE As InArgument(Of System.Nullable(Of Date))
		
		Public Property SCHEDULEACTIVEENDDATE As InArgument(Of System.Nullable(Of Date))
		
		Public Property SCHEDULENOENDDATE As InArgument(Of System.Nullable(Of Boolean))
		
		''' <summary>
		''' Copies argument values into fd one field at a time, in declaration order. For each
		''' argument the test is whether an expression is bound, not what value it yields. For
		''' example, if only JOBNAME and ENABLESCHEDULE are bound and ENABLESCHEDULE evaluates to
		''' Nothing, fd.JOBNAME gets the evaluated name and fd.ENABLESCHEDULE becomes Nothing. Every
		''' other field keeps whatever value fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BusinessProcessJobAddFormData)
			' Checking Expression avoids evaluating arguments the workflow never set, so unset
			' fields stay unchanged instead of being overwritten.
			If BUSINESSPROCESSTYPE.Expression IsNot Nothing Then
				fd.BUSINESSPROCESSTYPE = BUSINESSPROCESSTYPE.Get(context)
			End If
			If JOBNAME.Expression IsNot Nothing Then
				fd.JOBNAME = JOBNAME.Get(context)
			End If
			If DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = DESCRIPTION.Get(context)
			End If
			If SCHEDULEFREQUENCYTYPE.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYTYPE = SCHEDULEFREQUENCYTYPE.Get(context)
			End If
			If ENABLESCHEDULE.Expression IsNot Nothing Then
				fd.ENABLESCHEDULE = ENABLESCHEDULE.Get(context)
			End If
			If SCHEDULEONCEDATE.Expression IsNot Nothing Then
				fd.SCHEDULEONCEDATE = SCHEDULEONCEDATE.Get(context)
			End If
			If SCHEDULEONCETIME.Expression IsNot Nothing Then
				fd.SCHEDULEONCETIME = SCHEDULEONCETIME.Get(context)
			End If
			If SCHEDULEFREQUENCYEVERY.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYEVERY = SCHEDULEFREQUENCYEVERY.Get(context)
			End If
			If SCHEDULEFREQUENCYINTERVAL.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYINTERVAL = SCHEDULEFREQUENCYINTERVAL.Get(context)
			End If
			If SCHEDULEWEEKLYMONDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYMONDAY = SCHEDULEWEEKLYMONDAY.Get(context)
			End If
			If SCHEDULEWEEKLYTUESDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYTUESDAY = SCHEDULEWEEKLYTUESDAY.Get(context)
			End If
			If SCHEDULEWEEKLYWEDNESDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYWEDNESDAY = SCHEDULEWEEKLYWEDNESDAY.Get(context)
			End If
			If SCHEDULEWEEKLYTHURSDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYTHURSDAY = SCHEDULEWEEKLYTHURSDAY.Get(context)
			End If
			If SCHEDULEWEEKLYFRIDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYFRIDAY = SCHEDULEWEEKLYFRIDAY.Get(context)
			End If
			If SCHEDULEWEEKLYSATURDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYSATURDAY = SCHEDULEWEEKLYSATURDAY.Get(context)
			End If
			If SCHEDULEWEEKLYSUNDAY.Expression IsNot Nothing Then
				fd.SCHEDULEWEEKLYSUNDAY = SCHEDULEWEEKLYSUNDAY.Get(context)
			End If
			If SCHEDULEFREQUENCYMONTHLYISRELATIVE.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYMONTHLYISRELATIVE = SCHEDULEFREQUENCYMONTHLYISRELATIVE.Get(context)
			End If
			If SCHEDULEFREQUENCYMONTHLYINTERVAL.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYMONTHLYINTERVAL = SCHEDULEFREQUENCYMONTHLYINTERVAL.Get(context)
			End If
			If SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL = SCHEDULEFREQUENCYMONTHLYRELATIVEINTERVAL.Get(context)
			End If
			If SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY = SCHEDULEFREQUENCYMONTHLYRELATIVEFREQUENCY.Get(context)
			End If
			If SCHEDULEFREQUENCYSUBDAYTYPE.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYSUBDAYTYPE = SCHEDULEFREQUENCYSUBDAYTYPE.Get(context)
			End If
			If SCHEDULEFREQUENCYSUBDAYISRELATIVE.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYSUBDAYISRELATIVE = SCHEDULEFREQUENCYSUBDAYISRELATIVE.Get(context)
			End If
			If SCHEDULEFREQUENCYSUBDAYINTERVAL.Expression IsNot Nothing Then
				fd.SCHEDULEFREQUENCYSUBDAYINTERVAL = SCHEDULEFREQUENCYSUBDAYINTERVAL.Get(context)
			End If
			If SCHEDULEACTIVESTARTTIME.Expression IsNot Nothing Then
				fd.SCHEDULEACTIVESTARTTIME = SCHEDULEACTIVESTARTTIME.Get(context)
			End If
			If SCHEDULEACTIVEENDTIME.Expression IsNot Nothing Then
				fd.SCHEDULEACTIVEENDTIME = SCHEDULEACTIVEENDTIME.Get(context)
			End If
			If SCHEDULEACTIVESTARTDATE.Expression IsNot Nothing Then
				fd.SCHEDULEACTIVESTARTDATE = SCHEDULEACTIVESTARTDATE.Get(context)
			End If
			If SCHEDULEACTIVEENDDATE.Expression IsNot Nothing Then
				fd.SCHEDULEACTIVEENDDATE = SCHEDULEACTIVEENDDATE.Get(context)
			End If
			If SCHEDULENOENDDATE.Expression IsNot Nothing Then
				fd.SCHEDULENOENDDATE = SCHEDULENOENDDATE.Get(context)
			End If
		End Sub
		
		''' <summary>
		''' Returns the form data produced by the client's LoadData for the given provider and
		''' context record id. This method adds no handling of its own to that result.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BusinessProcessJobAddFormData
			' The fully qualified name is needed because inside this class the plain name
			' BusinessProcessJobAddForm would refer to this activity, not to the web API client
			' class that has the same name.
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddForm.LoadData(provider, contextRecordId)
		End Function
		
		''' <summary>
		''' Fixed catalog description text that identifies which catalog form this activity
		''' represents.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Business Process Job Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Creates a SQL job for a business process using a given SSIS package."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Business Process Job"
			End Get
		End Property
		
		''' <summary>
		''' The context record type is the same value as the record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Business Process Job"
			End Get
		End Property
	End Class
	
End Namespace
