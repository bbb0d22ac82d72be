' Loads a documentation data list for a context record. GetRows rejects an empty record ID,
' creates a request for the list's spec via CreateRequest, sets its context record, and attaches
' parameters from the optional filter. It then hands the request and the shared row factory field
' to DataListServices.GetListRows.
#Region " Imports "

Imports System.CodeDom.Compiler


#End Region

Namespace DataLists.ConstituentInteraction

  ''' <summary>
  ''' Represents the ConstituentInteractionDocumentationList datalist.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionDocumentationList

    Private Shared ReadOnly _specId As System.Guid
    Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentInteractionDocumentationListRow)

    Private Sub New()

    End Sub

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Passes the raw string array unchanged to the row type's constructor.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInteractionDocumentationListRow
      Return New ConstituentInteractionDocumentationListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' A null or empty recordID throws ArgumentException before a request exists. With filter
    ''' Nothing, Parameters keeps what CreateRequest set. With a filter, Parameters becomes whatever
    ''' BuildDataFormItemForFilter returns, including Nothing.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal recordID As String, _
      ByVal filter As ConstituentInteractionDocumentationListFilterData _
      ) As ConstituentInteractionDocumentationListRow()

      If String.IsNullOrEmpty(recordID) Then
        Throw New ArgumentException("recordID is required for this datalist.", "recordID")
      End If

      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = Nothing
      request = CreateRequest(provider)
      request.ContextRecordID = recordID

      If filter IsNot Nothing Then
        request.Parameters = filter.BuildDataFormItemForFilter()
      End If

      Return GetRows(provider, request)

    End Function

    ''' <summary>
    ''' Does no recordID check. The record-ID overload calls this after preparing the request.
    ''' </summary>
    Public Shared Function GetRows( _
      ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
      ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest _
      ) As ConstituentInteractionDocumentationListRow()

      Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentInteractionDocumentationListRow)( _
        provider, _rowFactoryDelegate, request)

    End Function

  End Class

End Namespace
