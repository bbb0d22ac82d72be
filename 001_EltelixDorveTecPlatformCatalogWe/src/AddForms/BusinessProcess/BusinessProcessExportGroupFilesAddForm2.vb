#Region "Using directives"
Imports System
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.BusinessProcess
	''' <summary>
	''' Second group file export add form with its own spec ID. Unlike
	''' BusinessProcessExportGroupFilesAddForm, it is loaded under a context record and returns
	''' BusinessProcessExportGroupFilesAddForm2Data.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BusinessProcessExportGroupFilesAddForm2

	    ' This class represents the business processes Add form and consists of methods,
	    ' constants, enumerations, and members used to work with it. All of the
	    ' implementation items in this class are static as there is no need to have an
	    ' instance of this class.
	
	    Private Shared ReadOnly _specId As System.Guid

	    ' The Shared constructor sets the value for the specID, which is later
	    ' reported back through a property.
	    Shared Sub New()
	        ' Fixed at type initialization. It differs from the other export form's spec ID, so
	        ' requests built here target a different form.
	        _specId = New Guid("d924553d-3bf1-4dfe-824a-f171a1325e59")
	    End Sub

	    ''' <summary>
	    ''' Reports the ID of the business process in this Add form.
	    ''' </summary>
	    Public Shared ReadOnly Property SpecId() As Guid
	        Get
	            Return _specId
	        End Get
	    End Property

	    Private Sub New()
	        ' NOTE: This is a class of static members only so followed the standard pattern
	        ' of using a private default constructor. This also prevents the compiler from
	        ' implicitly creating a default constructor.
	    End Sub


	    ' BEGIN: Methods on class that create or retrieve form data

	    ''' <summary>
	    ''' Creates a request to load the data for the data form.
	    ''' </summary>
	    ''' <returns>Fully formed request object.</returns>
	    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
	        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	    End Function

	    ''' <summary>
	    ''' Loads the data for the data form add form.
	    ''' </summary>
	    ''' <returns>Loaded data form data in a managed object.</returns>
	    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcess.BusinessProcessExportGroupFilesAddForm2Data
	    ' Populates the context record id and then calls the implementation. 
	    ' The other convenience overload is not created in this case as there is not a way
	    ' to determine the appropriate id to send for the passed view id.
	    Dim dlr As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
	    ' The context record is set before sending. The request overload below takes whatever the
	    ' caller filled in.
	    dlr.ContextRecordID = contextRecordId
	    Return LoadData(provider, dlr)
	End Function

	    ''' <summary>
	    ''' Loads the data for the Add form data.
	    ''' </summary>
	    ''' <param name="request">Request filled in as appropriate.</param>
	    ''' <returns>Loaded data form data in a managed object.</returns>
	    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BusinessProcessExportGroupFilesAddForm2Data
	        ' Sends the request through the provider and maps the reply onto
	        ' BusinessProcessExportGroupFilesAddForm2Data.
	        Return DataFormServices.GetFormData(Of BusinessProcessExportGroupFilesAddForm2Data)(provider, request)
	    End Function

	    ' End: Methods on class that create or retrieve form data
	End Class

End Namespace
