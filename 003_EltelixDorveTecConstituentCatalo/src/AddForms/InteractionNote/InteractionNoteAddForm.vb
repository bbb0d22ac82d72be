Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.InteractionNote
   ''' <summary>
   ''' A class to load base data for the ConstituentInteractionNoteAddForm.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentInteractionNoteAddForm
      ''' <summary>
      ''' This class and InteractionNoteAddForm below each keep their own spec id and load their own
      ''' data type. ConstituentInteractionNoteAddFormData reports this class's spec id as its
      ''' DataFormInstanceID, so a change here moves both loading and saving of that data.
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
      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInteractionNoteAddFormData
         Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
         ' The context record id is copied onto the request unchanged, and no check is made here
         ' for Nothing or an empty value. To set other fields, use the two-argument overload.
         request.ContextRecordID = contextRecordId
         Return LoadData(provider, request)
      End Function

      ''' <summary>
      ''' Loads the form data for this form, using the specified form load request parameters.
      ''' </summary>
      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentInteractionNoteAddFormData
         Return DataFormServices.GetFormData(Of ConstituentInteractionNoteAddFormData)(provider, request)
      End Function

   End Class

   ''' <summary>
   ''' A class to load base data for the InteractionNoteAddForm.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class InteractionNoteAddForm
      ''' <summary>
      ''' This spec id is separate from ConstituentInteractionNoteAddForm's. Only this class's load
      ''' requests use it.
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
      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As InteractionNoteAddFormData
         Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
         ' The context record id is copied onto the request unchanged, as in the loader above.
         request.ContextRecordID = contextRecordId
         Return LoadData(provider, request)
      End Function

      ''' <summary>
      ''' Loads the form data for this form, using the specified form load request parameters.
      ''' </summary>
      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As InteractionNoteAddFormData
         Return DataFormServices.GetFormData(Of InteractionNoteAddFormData)(provider, request)
      End Function

   End Class
End Namespace
