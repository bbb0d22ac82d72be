' Static entry point for the address view form. CreateRequest builds a load request bound to this
' form's spec id. LoadData with a record id validates the id, puts it into a fresh request and
' delegates to the request overload, which returns an AddressViewFormData. Call the request
' overload directly when the request must be adjusted first.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace ViewForms.Address
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressViewForm
		
		#Region "Declarations & Properties"
		
		Private Shared ReadOnly _specId As Guid
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Private, so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		
		#End Region
		
		#Region "Public static functions"
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AddressViewFormData
			' Must be a valid guid string.
			DataFormServices.ValidateRecordId(recordId)
			
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AddressViewFormData
			Return DataFormServices.GetFormData(Of AddressViewFormData)(provider, request)
		End Function
		
		#End Region
		
	End Class
End Namespace
