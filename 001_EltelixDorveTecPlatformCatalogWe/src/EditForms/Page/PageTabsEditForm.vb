#Region "Namespace"
Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Page
#End Region
	'Holds the form load request that encapsulates the required Spec ID. For more information on this ID, be sure to reference the EditForms.WebApiClientGroup.xml file.
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PageTabsEditForm
		'Spec Id expected to load the data form.
		Private Shared ReadOnly _specId As Guid = New Guid("CF1BF95E-1D2E-49AD-A376-48468C0A6590")

		''' <summary>
		''' Private so the class is never instantiated; everything is reached through its shared
		''' members.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' The required Spec ID for an existing data form
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a new instance of the data form load request that encapsulates the required Spec ID.
		''' </summary>
        ''' <param name="provider">The service provider used when executing against existing services.</param>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' Every request built here already carries this form's spec ID, so callers only add
			' the record ID or other request settings.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

		End Function

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        ''' <param name="provider">The service provider used when executing against existing services.</param>
        ''' <param name="recordId">The record ID used for loading data.</param>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As System.String) As PageTabsEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' The record ID is the only value this overload adds to the request built above.
            request.RecordID = recordId
            Return PageTabsEditForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        ''' <param name="provider">The service provider used when executing against existing services.</param>
        ''' <param name="request">The service request used to retrieve data</param>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As PageTabsEditFormData
            ' Use this overload when the request needs more than a record ID. Build it with
            ' CreateLoadRequest so it carries this form's spec ID.
            Return DataFormServices.GetFormData(Of PageTabsEditFormData)(provider, request)
        End Function
	End Class

#Region "Namespace"
End Namespace
#End Region
