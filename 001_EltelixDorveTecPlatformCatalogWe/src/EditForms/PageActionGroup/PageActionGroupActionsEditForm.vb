#Region "Namespace"
Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.PageActionGroup
#End Region
	'Holds the form load request that encapsulates the required Spec ID. For more information on this ID, be sure to reference the EditForms.WebApiClientGroup.xml file.
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PageActionGroupActionsEditForm
		'Spec Id expected to load the data form.
		Private Shared ReadOnly _specId As Guid = New Guid("51028192-9303-41C7-BA7B-921A49D4A06E")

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
        ''' <param name="recordID">The record ID used for loading data.</param>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As System.String) As PageActionGroupActionsEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' The record ID is the only value this overload adds to the request built above.
            request.RecordID = recordID
            Return PageActionGroupActionsEditForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads the form data.
        ''' </summary>
        ''' <param name="provider">The service provider used when executing against existing services.</param>
        ''' <param name="request">The service request used to retrieve data</param>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As PageActionGroupActionsEditFormData
            ' Use this overload when the request needs more than a record ID. Build it with
            ' CreateLoadRequest so the request carries this form's spec ID.
            Return DataFormServices.GetFormData(Of PageActionGroupActionsEditFormData)(provider, request)
        End Function
	End Class

#Region "Namespace"
End Namespace
#End Region
