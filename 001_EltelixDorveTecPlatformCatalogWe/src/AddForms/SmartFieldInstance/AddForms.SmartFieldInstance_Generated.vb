' Maps display text to the DATEVALUEGROUPUNITCODEVALUES enum and back, and loads a smart field add
' form against a context record. SmartFieldAddFormCodes lists the five unit names in a fixed order
' and converts between names and enum members. SmartFieldAddForm builds a load request from its
' shared spec ID, stamps the context record ID on it, and asks DataFormServices for a typed
' SmartFieldAddFormData.
Namespace AddForms.SmartFieldInstance
	
	Public NotInheritable Class SmartFieldAddFormCodes
		
		#Region "Methods"
		
		''' <summary>
		''' Private and empty, so the class is used only through its shared functions.
		''' </summary>
		Private Sub New()
			
		End Sub
		
		''' <summary>
		''' Builds a new five-element array on each call, in the order Years, Quarters, Months,
		''' Weeks, Days, so changing a returned array does not affect later calls.
		''' </summary>
		Public Shared Function DATEVALUEGROUPUNITCODEVALUES_GetList() As String()
			Dim descriptions(4) As String
			descriptions(0) = "Years"
			descriptions(1) = "Quarters"
			descriptions(2) = "Months"
			descriptions(3) = "Weeks"
			descriptions(4) = "Days"
			Return descriptions
		End Function
		
		''' <summary>
		''' Inverse of GetDescription for the five listed names: "Weeks" gives Weeks, and
		''' GetDescription(Weeks) gives "Weeks" again. Any other text, including Nothing, falls to
		''' Case Else and throws ArgumentOutOfRangeException.
		''' </summary>
		Public Shared Function DATEVALUEGROUPUNITCODEVALUES_GetId(ByVal description As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES
			Select Case description
				
				Case "Years"
					Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Years
				Case "Quarters"
					Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Quarters
				Case "Months"
					Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Months
				Case "Weeks"
					Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Weeks
				Case "Days"
					Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Days
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' Unlike GetId, this never throws: an enum value outside the five named members gives
		''' String.Empty.
		''' </summary>
		Public Shared Function DATEVALUEGROUPUNITCODEVALUES_GetDescription(ByVal id As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES) As String
			Select Case id
				
				Case Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Years
					Return "Years"
				Case Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Quarters
					Return "Quarters"
				Case Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Months
					Return "Months"
				Case Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Weeks
					Return "Weeks"
				Case Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData.DATEVALUEGROUPUNITCODEVALUES.Days
					Return "Days"
				Case Else
					Return String.Empty
			End Select
		End Function
		
		#End Region
		
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SmartFieldAddForm
		
		'private backing field to hold the ID
		Private Shared ReadOnly _specId As Guid
		
		#Region "Constructors"
		
		Private Sub New()
			'all members are shared, default constructor disabled.
		End Sub
		#End Region
		
		#Region "Properties"
		
		''' <summary>
		''' Returns the shared field that CreateLoadRequest passes to DataFormServices, so every
		''' request from this class targets the same form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		#End Region
		
		#Region "Request"
		
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			'create the dataformloadrequest using CreateDataFormLoadRequest.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		#End Region
		
		#Region "LoadData"
		
		''' <summary>
		''' Both overloads end in the same GetFormData call. This one builds the request itself and
		''' adds the context record before delegating.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As SmartFieldAddFormData
			'instantiate a standard request
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = SmartFieldAddForm.CreateLoadRequest(provider)
			'set the context record id
			request.ContextRecordID = contextRecordId
			Return SmartFieldAddForm.LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Use this overload to send a request that was changed after CreateLoadRequest. It sends
		''' the context record ID exactly as the caller left it.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As SmartFieldAddFormData
			'submit the data form load request
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of SmartFieldAddFormData)(provider, request)
		End Function
		
		#End Region
	End Class
	
End Namespace
