' Loads one record through a server data form named by a fixed GUID. CreateLoadRequest builds a
' request for that GUID, the recordID overload of LoadData sets the record ID on it, and the
' request overload has DataFormServices.GetFormData return a BrowseQueryResultsTaskEditData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Task
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BrowseQueryResultsTaskEdit
        ''' <summary>
        ''' The constructor is private and every member is shared, so no instance of this class is
        ''' ever made.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Every request this class builds targets this form identifier.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("67a3e1b1-3e5d-4376-881a-59b950120cb5")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BrowseQueryResultsTaskEditData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return BrowseQueryResultsTaskEdit.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Callers can pass a request they have adjusted themselves after calling
        ''' CreateLoadRequest.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BrowseQueryResultsTaskEditData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BrowseQueryResultsTaskEditData)(provider, request)
        End Function

    End Class

End Namespace
