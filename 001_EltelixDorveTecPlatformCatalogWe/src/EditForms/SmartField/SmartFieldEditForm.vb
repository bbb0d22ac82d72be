' Static loader for smart field records. CreateLoadRequest builds a DataFormLoadRequest for the
' fixed spec id, and the recordID overload stamps the record id on that request. Both LoadData
' overloads end in one DataFormServices.GetFormData call typed to SmartFieldEditFormData.
Namespace EditForms.SmartField
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SmartFieldEditForm
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("6306ed18-cb6d-4e27-890e-fa17bb0a2cf2")
		
		''' <summary>
		''' Private constructor, so the class is reached only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Sets the record id on a fresh request for this spec, then reuses the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As SmartFieldEditFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As SmartFieldEditFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of SmartFieldEditFormData)(provider, request)
		End Function
	End Class
End Namespace
