Imports System.Activities
Imports System.Activities.Tracking
Imports Eltelix.DorveTec.WebAPI
''' <summary>
''' Shared helpers for provider lookup and timing tracking. The private constructor prevents
''' instances.
''' </summary>
Public NotInheritable Class WebApiUtility

	#Region "Provider constants"

	''' <summary>
	''' Friendly name for the tab that contains all of the WebService Activities in the Workflow designer.
	''' </summary>
	Friend Const WEBSERVICE_ACTIVITY_TABNAME As String = "Eltelix Web Service Activities"

	#End Region

	#Region "tracking names"

	Public Shared ReadOnly Property WebApiTimingTrackingRecordName As String
		Get
			' Tracking profiles that select custom records by name must use this exact string.
			Return "BBDorveTecWebApiTiming"
		End Get
	End Property

	#End Region

	Private Sub New()
	End Sub

	''' <summary>
	''' Throws WebApiProviderNotPresentException when no provider can be found.
	''' </summary>
	Public Shared Function GetDorveTecWebApiProvider(context As ActivityContext) As DorveTecWebServiceProvider
		Return GetDorveTecWebApiProvider(context, True)
	End Function

	''' <summary>
	''' The current WebServiceScopeDescriptor takes precedence over the workflow extension. When
	''' a scope exists, its Provider is returned even if it is Nothing, and throwErrorIfNull is
	''' not applied.
	''' </summary>
	Public Shared Function GetDorveTecWebApiProvider(context As ActivityContext, throwErrorIfNull As Boolean) As DorveTecWebServiceProvider

		' Check the ScopeDescriptor first - the provider may have been specified directly for the scope.
		Dim answer As DorveTecWebServiceProvider = Nothing
		Dim scope As WebServiceScopeDescriptor = WebServiceScopeDescriptor.Current
		If scope IsNot Nothing Then
			answer = scope.Provider
		Else
			' Try to get the provider from the context.
			answer = context.GetExtension(Of DorveTecWebServiceProvider)()
			If answer Is Nothing AndAlso throwErrorIfNull Then
				' The provider extension is required for WebAPI workflows, so throw an error if the provider is not properly configured
				Throw New WebApiProviderNotPresentException()
			End If
		End If

		' return what we found (may be null, based on the throwErrorIfNull setting)
		Return answer
	End Function

	''' <summary>
	''' Uses the throwing overload, so a missing provider fails before Save is attempted.
	''' </summary>
	Public Shared Sub SaveFormData(context As ActivityContext, formData As FormData)
		Dim provider As DorveTecWebServiceProvider = GetDorveTecWebApiProvider(context)
		formData.Save(provider)
	End Sub

	''' <summary>
	''' Emit a CustomTrackingRecord to the activity tracking to log the start time, end time and elapsed milliseconds
	''' </summary>
	Public Shared Sub EmitTimingTrackingRecord(context As CodeActivityContext, startTime As DateTime, endtime As DateTime, currentActivity As Activity)
		Dim tr As CustomTrackingRecord = CreateTimingTrackingRecord(context, startTime, endtime, currentActivity)
		context.Track(tr)
	End Sub

	''' <summary>
	''' Emit a CustomTrackingRecord to the activity tracking to log the start time, end time, elapsed milliseconds and number of rows
	''' </summary>
	Public Shared Sub EmitTimingTrackingRecord(context As CodeActivityContext, startTime As DateTime, endtime As DateTime, currentActivity As Activity, numberOfRows As Integer)
		Dim tr As CustomTrackingRecord = CreateTimingTrackingRecord(context, startTime, endtime, currentActivity)
		' Only this overload adds NumberOfRows, so consumers must treat that key as optional.
		tr.Data.Add("NumberOfRows", numberOfRows)
		context.Track(tr)
	End Sub

	''' <summary>
	''' Create a CustomTrackingRecord for the activity tracking to log the start time, end time and elapsed milliseconds
	''' </summary>
	Public Shared Function CreateTimingTrackingRecord(context As CodeActivityContext, startTime As DateTime, endtime As DateTime, currentActivity As Activity) As CustomTrackingRecord
		If context Is Nothing Then
			Throw New ArgumentNullException("context")
		End If
		If currentActivity Is Nothing Then
			Throw New ArgumentNullException("currentActivity")
		End If
		Dim tr As New CustomTrackingRecord(WebApiTimingTrackingRecordName)
		With tr.Data
			.Add("StartTime", startTime)
			.Add("EndTime", endtime)
			' Rounded to whole milliseconds and clamped to 0 when end is not after start. For
			' example, 10:00:00.000 to 10:00:01.250 gives 1250.
			.Add("ElapsedMs", If(endtime > startTime, CInt(endtime.Subtract(startTime).TotalMilliseconds), 0))
		End With
		Return tr
	End Function
End Class
