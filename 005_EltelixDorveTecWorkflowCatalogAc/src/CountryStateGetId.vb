' Looks up the ID of a country, and optionally a state, by description. InitializeRequest copies
' the four arguments into a CountryStateGetIDRequest, BeginWebServiceRequest starts the
' asynchronous service call, and EndWebServiceRequest finishes it and returns the
' CountryStateGetIDReply. The two service overrides form a pair, since the End call takes the
' IAsyncResult produced by the Begin call.
Imports System.Activities
Imports System.ComponentModel
Imports System.Security.Permissions
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

''' <summary>
''' Given a country description and, optionally, a state description, returns the corresponding ID and 2-letter abbreviation.
''' </summary>
<Designer(GetType(MetaDataDrivenDesigner)), _
 ActivityToolboxInfo("Eltelix Web Service Activities", _
                     GetType(CountryStateGetId), _
                     "Eltelix.DorveTec.Workflow.CatalogActivities.countrystategetidToolbox.png")> _
Public NotInheritable Class CountryStateGetId
	Inherits AsyncWebServiceActivity(Of _
			                             CountryStateGetIDRequest, _
			                             CountryStateGetIDReply)

#Region " Arguments "
	''' <summary>
	''' Only the country description is marked required, so workflow validation accepts the activity
	''' without a state description or either flag.
	''' </summary>
	<RequiredArgument()>
	Public Property CountryDescription As InArgument(Of String)
	Public Property UseCountryAbbreviation As InArgument(Of Boolean)
	Public Property StateDescription As InArgument(Of String)
	Public Property UseStateAbbreviation As InArgument(Of Boolean)
#End Region

#Region " Overrides "
	Protected Overrides Sub InitializeRequest( _
		context As System.Activities.AsyncCodeActivityContext, _
		request As CountryStateGetIDRequest, _
		provider As DorveTecWebServiceProvider)
			request.CountryDescription = Me.CountryDescription.Get(context)
			request.StateDescription = Me.StateDescription.Get(context)
			' Both abbreviation flags are passed through unchanged alongside their descriptions;
			' this activity does no matching of its own.
			request.UseCountryAbbreviation = Me.UseCountryAbbreviation.Get(context)
			request.UseStateAbbreviation = Me.UseStateAbbreviation.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest( _
		svc As DorveTecWebService, _
		request As CountryStateGetIDRequest, _
		callback As AsyncCallback, _
		state As Object) As IAsyncResult
			Return svc.BeginCountryStateGetID(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest( _
		svc As DorveTecWebService, _
		result As IAsyncResult) As CountryStateGetIDReply
			Return svc.EndCountryStateGetID(result)
	End Function
#End Region

End Class
