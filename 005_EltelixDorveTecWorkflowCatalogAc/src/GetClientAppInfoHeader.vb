' Synchronously builds a ClientAppInfoHeader by looking up the web service provider from the
' activity context and returning the header that provider creates.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

<Designer(GetType(MetaDataDrivenDesigner)), _
	ActivityToolboxInfo("Eltelix Web Service Activities", GetType(GetClientAppInfoHeader), "Eltelix.DorveTec.Workflow.CatalogActivities.xmlfileToolbox.png")> _
Public Class GetClientAppInfoHeader
	Inherits CodeActivity(Of ClientAppInfoHeader)

	''' <summary>
	''' Runs as a plain CodeActivity, so it returns its result directly rather than through Begin
	''' and End overrides.
	''' </summary>
	Protected Overrides Function Execute(context As CodeActivityContext) As ClientAppInfoHeader
		Dim dorveTecWebServiceProvider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)
		Return dorveTecWebServiceProvider.CreateClientAppInfoRequestHeader()
	End Function

End Class
