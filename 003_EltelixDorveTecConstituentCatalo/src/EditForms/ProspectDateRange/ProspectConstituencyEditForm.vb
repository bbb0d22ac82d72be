' Static entry point for loading prospect constituency edit data through a fixed form spec ID.
' CreateLoadRequest builds a request for that spec. The record-ID overload of LoadData fills in
' RecordID and passes the request to the other overload, where DataFormServices.GetFormData
' returns the result as ProspectConstituencyEditFormData.
Namespace EditForms.ProspectDateRange
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ProspectConstituencyEditForm

        Private Shared ReadOnly _specId As Global.System.Guid

        ''' <summary>
        ''' A private constructor means the class is used only through its Shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Global.System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Any RecordID on the new request is overwritten with recordID before loading.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ProspectConstituencyEditFormData
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ProspectConstituencyEditFormData
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ProspectConstituencyEditFormData)(provider, request)
        End Function

    End Class

End Namespace
