' Exposes one data form through shared members only, identified by a fixed spec ID, and loads its
' values as BatchDesignEditData through DataFormServices. A caller either passes a record ID or a
' prepared request. With a record ID, CreateLoadRequest builds the request and the record ID is
' filled in before GetFormData runs.
Namespace EditForms.Batch
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchDesignEdit
        ''' <summary>
        ''' Assigned once in the shared constructor, which runs before any shared member reads it.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        Shared Sub New()
            _specId = New System.Guid("7345DB2A-968D-4393-877B-00712A9C6144")
        End Sub

        ''' <summary>
        ''' The private constructor keeps callers from creating instances; all use goes through the
        ''' shared members.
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

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BatchDesignEditData
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.RecordID = recordID

            Return LoadData(provider, req)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchDesignEditData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchDesignEditData)(provider, request)
        End Function
    End Class
End Namespace
