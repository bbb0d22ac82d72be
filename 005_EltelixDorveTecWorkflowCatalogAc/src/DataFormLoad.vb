' Loads a data form through the web service. InitializeRequest copies the form ID, record IDs,
' option flags and security context from the workflow into a DataFormLoadRequest.
' BeginWebServiceRequest and EndWebServiceRequest then run the asynchronous DataFormLoad call and
' return its DataFormLoadReply. Every argument except FormID is optional, and the values are
' passed on without any checks here.
Imports System.Activities
Imports System.ComponentModel
Imports System.Security.Permissions
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

''' <summary>
''' Uses a dedicated designer rather than the metadata-driven one used by the code table activities;
''' the third toolbox argument names the image resource shown for it.
''' </summary>
<ActivityToolboxInfo("Eltelix Web Service Activities", _
											 GetType(DataFormLoad), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png"), _
	Designer(GetType(DataFormLoadDesigner))> _
Public NotInheritable Class DataFormLoad
	Inherits AsyncWebServiceActivity(Of DataFormLoadRequest, DataFormLoadReply)

#Region " State "

	''' <summary>
	''' FormID is the only required argument, so workflow validation rejects the activity until it
	''' is bound.
	''' </summary>
	<RequiredArgument> _
	Public Property FormID As InArgument(Of Guid)

	Public Property ContextRecordID As InArgument(Of String)

	Public Property ExcludeValueTranslations As InArgument(Of Boolean)

	Public Property IncludeDataFormAddIns As InArgument(Of Boolean)

	Public Property IncludeDataFormExtensions As InArgument(Of Boolean)

	''' <summary>
	''' Add the meta data from field definitions into the returned result.
	''' </summary>
	Public Property IncludeMetaData As InArgument(Of Boolean)

	''' <summary>
	''' Record ID to load.
	''' </summary>
	Public Property RecordId As InArgument(Of String)

	Public Property SanitizeHtmlFieldValues As InArgument(Of Boolean)

	''' <summary>
	''' Security context to use for loading data.
	''' </summary>
	Public Property SecurityContext As InArgument(Of RequestSecurityContext)

#End Region

#Region " Overrides "

	Protected Overrides Sub InitializeRequest( _
		context As System.Activities.AsyncCodeActivityContext, _
		request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest, _
		provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)

		request.ContextRecordID = Me.ContextRecordID.Get(context)
		request.ExcludeValueTranslations = Me.ExcludeValueTranslations.Get(context)
		request.FormID = Me.FormID.Get(context)
		request.IncludeDataFormAddIns = Me.IncludeDataFormAddIns.Get(context)
		request.IncludeDataFormExtensions = Me.IncludeDataFormExtensions.Get(context)
		request.IncludeMetaData = Me.IncludeMetaData.Get(context)
		' This activity's RecordId goes to the request's RecordID, while DataFormSave maps its
		' RecordId to the request's ID instead.
		request.RecordID = Me.RecordId.Get(context)
		request.SanitizeHtmlFieldValues = Me.SanitizeHtmlFieldValues.Get(context)
		request.SecurityContext = Me.SecurityContext.Get(context)

        request.SecurityContext = Me.SecurityContext.Get(context)

    End Sub

	Protected Overrides Function BeginWebServiceRequest( _
		svc As DorveTecWebService, _
		request As DataFormLoadRequest, _
		callback As AsyncCallback, _
		state As Object) As IAsyncResult

		Return svc.BeginDataFormLoad(request, callback, state)
	End Function

	''' <summary>
	''' Must receive the IAsyncResult returned by BeginWebServiceRequest; the reply comes from
	''' EndDataFormLoad.
	''' </summary>
	Protected Overrides Function EndWebServiceRequest( _
		svc As DorveTecWebService, _
		result As IAsyncResult) As DataFormLoadReply

		Return svc.EndDataFormLoad(result)
	End Function

#End Region

End Class
