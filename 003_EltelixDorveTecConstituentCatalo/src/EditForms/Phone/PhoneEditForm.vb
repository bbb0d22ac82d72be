' Static entry points for loading phone edit form data. CreateLoadRequest makes a request tied to
' SpecId. LoadData either fills that request with a record ID or takes a caller-built request,
' then asks DataFormServices.GetFormData for a typed PhoneEditFormData result.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Namespace EditForms.Phone
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PhoneEditForm
	    ''' <summary>
	    ''' The private constructor means the class is used only through its shared members.
	    ''' </summary>
	    Private Sub New()
	    End Sub
	    Private Shared ReadOnly _specId As Guid
	    Public Shared ReadOnly Property SpecId As Guid
	        Get
	            Return _specId
	        End Get
	    End Property
	    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest 
	        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	    End Function
	    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As PhoneEditFormData 
	        Dim lr As DataFormLoadRequest = CreateLoadRequest(provider) 
	        lr.RecordID = recordID 
	        Return LoadData(provider, lr) 
	    End Function
	    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As PhoneEditFormData
	        Return DataFormServices.GetFormData(Of PhoneEditFormData)(provider, request)
	    End Function
	End Class
End Namespace
