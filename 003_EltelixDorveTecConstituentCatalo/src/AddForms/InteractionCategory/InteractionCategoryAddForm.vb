Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.InteractionCategory
   ''' <summary>
   ''' A class to load base data for the AddForm.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class InteractionCategoryAddForm
      ''' <summary>
      ''' Every member is Shared. This spec id builds the load requests here and is also the
      ''' DataFormInstanceID of InteractionCategoryAddFormData, so loading and saving address the
      ''' same form.
      ''' </summary>
      Private Shared ReadOnly _specId As Guid

      ''' <summary>
      ''' Private so the class cannot be instantiated; all access goes through the Shared members.
      ''' </summary>
      Private Sub New()
         ' No need to have a public constructor...
      End Sub

      ''' <summary>
      ''' Returns the Spec ID for this form. Useful when instantiating an AddForm.
      ''' </summary>
      Public Shared ReadOnly Property SpecId As Guid
         Get
            Return _specId
         End Get
      End Property

      ''' <summary>
      ''' Returns a newly constructed load request for this search. Pass to appropriate load methods.
      ''' </summary>
      Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function

      ''' <summary>
      ''' Loads the form data for this form.
      ''' </summary>
      Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As InteractionCategoryAddFormData
         ' No context record is set on this request. To load with other request settings, build
         ' the request yourself and call the two-argument overload.
         Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
         Return LoadData(provider, request)
      End Function

      ''' <summary>
      ''' Loads the form data for this form, using the specified form load request parameters.
      ''' </summary>
      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As InteractionCategoryAddFormData
         Return DataFormServices.GetFormData(Of InteractionCategoryAddFormData)(provider, request)
      End Function

   End Class
End Namespace
