' Gives shared access to the batch edit form, identified by a fixed spec ID, and loads its values
' as BatchEditFormData through DataFormServices. The record-ID overload builds a request with
' CreateLoadRequest, sets RecordID on it, and then delegates to the request overload.
Namespace EditForms.Batch
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchEditForm
        ''' <summary>
        ''' Set once by the shared constructor before any shared member can read it.
        ''' BatchEditFormData also reads it to report its form identity.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        Shared Sub New()
            _specId = New System.Guid("A0981B55-AE73-46F7-885D-DB8B4CC57EE2")
        End Sub

        ''' <summary>
        ''' The private constructor prevents instances; the class works only through its shared
        ''' members.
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

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BatchEditFormData
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.RecordID = recordID

            Return LoadData(provider, req)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchEditFormData)(provider, request)
        End Function
    End Class
End Namespace
