Imports System

Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.FundraiserDateRange
	''' <summary>
	''' The FundraiserConstituencyEditForm form model class provides a common way to load and bind data.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class FundraiserConstituencyEditForm
        
		''' <summary>
		''' The DataFormInstanceID value defined for this form model.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid


        ''' <remarks>
        ''' Constructor is private to indicate that no object instances can be constructed.  All access to this class
        ''' is via the static method calls.
        ''' </remarks>
        Private Sub New()
        End Sub
        
		''' <summary>
		''' Get the data form instance ID for this form model class.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
        
		''' <summary>
		''' Build the load data request and populate it with parameters specific to the FundraiserConstituencyEditForm.
		''' </summary>
		''' <param name="provider">The web service provider to associate with the request object.</param>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			
			' The request carries this form's SpecId. The record ID is left for the caller or the
			' other LoadData overload to set.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
		''' <summary>
		''' Load the data using the passed web service provider, and 
		''' populate and return the uniform form data object. 
		''' </summary>
		''' <param name="provider">The web service provider to use to load the data.</param>
        ''' <param name="recordID">The record id.</param>
		Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As FundraiserConstituencyEditFormData
        
			' Call the LoadData method, passing it the request object
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' The record ID must be on the request before it is sent. The other overload sends the
            ' request exactly as given.
            request.RecordID = recordID
        
			Return LoadData(provider, request)
        End Function
        
		''' <summary>
		''' Load the data using the passed web service provider, and 
		''' populate and return the uniform form data object. 
		''' </summary>
		''' <param name="provider">The web service provider to use to load the data.</param>
		''' <param name="request">The initialized request object.</param>
		Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As FundraiserConstituencyEditFormData
			
			' The type argument decides which data object GetFormData returns, here
			' FundraiserConstituencyEditFormData.
			Return DataFormServices.GetFormData(Of FundraiserConstituencyEditFormData)(provider, request)
        End Function
        
	End Class
    
End Namespace
