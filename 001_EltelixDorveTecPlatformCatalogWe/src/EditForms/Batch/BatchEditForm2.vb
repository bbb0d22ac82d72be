' Gives shared access to a second batch edit form with its own fixed spec ID, loading values as
' BatchEditForm2Data through DataFormServices. Passing a record ID builds a request with
' CreateLoadRequest and fills in RecordID. Passing a prepared request sends it to GetFormData
' unchanged.
Namespace EditForms.Batch
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchEditForm2
        ''' <summary>
        ''' Assigned once in the shared constructor and read by every shared member that builds or
        ''' sends a request.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        Shared Sub New()
            _specId = New System.Guid("b3bb811a-3762-4b88-9c9b-b78c639e5672")
        End Sub

        ''' <summary>
        ''' No instances can be created; callers use the shared members only.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BatchEditForm2Data
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.RecordID = recordID

            Return LoadData(provider, req)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchEditForm2Data
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchEditForm2Data)(provider, request)
        End Function
    End Class
End Namespace
