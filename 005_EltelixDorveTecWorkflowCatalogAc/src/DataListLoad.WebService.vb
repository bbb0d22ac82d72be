Imports System.Activities
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Xml
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

<ActivityToolboxInfo("Eltelix Web Service Activities", _
											 GetType(DataListLoad), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png"), _
	Designer(GetType(DataListLoadWebserviceDesigner))> _
Public NotInheritable Class DataListLoad
	Inherits AsyncWebServiceActivity(Of DataListLoadRequest, DataListLoadReply)

#Region " State "

	''' <summary>
	''' The unique ID of the data list to load.
	''' </summary>
	<RequiredArgument> _
	Public Property DataListId As InArgument(Of Guid)

	''' <summary>
	''' (Optional) Record id of the primary record to load in context.
	''' </summary>
	Public Property ContextRecordId As InArgument(Of String)

	''' <summary>
	''' (Optional) When specified, invalid filters are ignored.
	''' </summary>
	Public Property IgnoreInvalidFilters As InArgument(Of Boolean)

	''' <summary>
	''' Include metadata information in the result.
	''' </summary>
	Public Property IncludeMetaData As InArgument(Of Boolean)

	''' <summary>
	''' (Optional) Maximum number of records to return with this query.
	''' </summary>
	Public Property MaxRows As InArgument(Of Integer)

	''' <summary>
	''' (Optional) The maximum number of total records.
	''' </summary>
	Public Property MaxTotalRecords As InArgument(Of Integer)

	''' <summary>
	''' Optional parameter values for the data list.
	''' </summary>
	Public Property Parameters As InArgument(Of DataFormItem)

	''' <summary>
	''' (Optional) When specified the results are returned as XML.
	''' </summary>
	Public Property ResultsAsXml As InArgument(Of Boolean)

	''' <summary>
	''' (Optional) The name of the column that holds the record IDs.
	''' </summary>
	Public Property RecordIDColumn As InArgument(Of String)

	''' <summary>
	''' Security context to use for loading data.
	''' </summary>
	Public Property SecurityContext As InArgument(Of RequestSecurityContext)

	''' <summary>
	''' (Optional) The view form ID.
	''' </summary>
	Public Property ViewFormID As InArgument(Of Guid)

    ''' <summary>
    ''' The user's user settings path.
    ''' </summary>
    Public Property UserSettingsPath As InArgument(Of String)

    ''' <summary>
    ''' The field to sort the results by.
    ''' </summary>
    Public Property SortFieldID As InArgument(Of String)

    ''' <summary>
    ''' Specifies if the sort direction of SortFieldID is descending or
    ''' ascending.
    ''' </summary>
    Public Property SortDescending As InArgument(Of Boolean)

#End Region

#Region " Overrides "

	Protected Overrides Sub InitializeRequest( _
		context As System.Activities.AsyncCodeActivityContext, _
		request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest, _
		provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)

		' DataListId is the only required argument. Everything else, including sorting, is
		' optional.
		request.DataListID = Me.DataListId.Get(context)
		request.ContextRecordID = Me.ContextRecordId.Get(context)
		request.IgnoreInvalidFilters = Me.IgnoreInvalidFilters.Get(context)
		request.IncludeMetaData = Me.IncludeMetaData.Get(context)
		' MaxRows and MaxTotalRecords are sent as read, with no range check here. An unbound value
		' sends 0, and what 0 means is left to the service.
		request.MaxRows = Me.MaxRows.Get(context)
		request.MaxTotalRecords = Me.MaxTotalRecords.Get(context)
		request.Parameters = Me.Parameters.Get(context)
		request.RecordIDColumn = Me.RecordIDColumn.Get(context)
		request.ResultsAsXml = Me.ResultsAsXml.Get(context)
		request.SecurityContext = Me.SecurityContext.Get(context)
		' The Boolean is mapped onto the two-value enum, so the direction is always set. True
		' gives Descending, while False or an unbound argument gives Ascending.
		If SortDescending.Get(context) Then
			request.SortDirection = DataListSortDirection.Descending
		Else
			request.SortDirection = DataListSortDirection.Ascending
		End If
		' The direction is sent even when SortFieldID is unbound or empty.
		request.SortFieldID = Me.SortFieldID.Get(context)
		request.UserSettingsPath = Me.UserSettingsPath.Get(context)
		request.ViewFormID = Me.ViewFormID.Get(context)
	End Sub

	Protected Overrides Function BeginWebServiceRequest( _
		svc As DorveTecWebService, _
		request As DataListLoadRequest, _
		callback As AsyncCallback, _
		state As Object) As IAsyncResult

		' The IAsyncResult returned here must be the one passed to EndDataListLoad.
		Return svc.BeginDataListLoad(request, callback, state)
	End Function

	Protected Overrides Function EndWebServiceRequest( _
		svc As DorveTecWebService, _
		result As IAsyncResult) As DataListLoadReply

		Return svc.EndDataListLoad(result)
	End Function

	''' <summary>
	''' Counts the rows in the reply. A reply whose Rows array is Nothing counts as 0 instead of
	''' raising a null reference. For example, a reply with 25 rows returns 25.
	''' </summary>
	Protected Overrides Function GetRowCount(reply As DataListLoadReply) As Integer
		Dim rowCount As Integer = 0
		If (reply.Rows IsNot Nothing) Then
			rowCount = reply.Rows.Length
		End If
		Return rowCount
	End Function

#End Region

End Class
