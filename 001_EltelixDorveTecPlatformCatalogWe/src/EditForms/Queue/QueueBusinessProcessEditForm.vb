Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.Queue


   '''<summary>
   '''Provides a service-proxy oriented view of the datalistview information for calling 
   ''' services on the server.
   '''</summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueBusinessProcessEditForm

      '''<summary>
      '''A central location for all ids associated with dataformitems used in this class.
      '''</summary>
      '''<hidden/>
      Private Shared ReadOnly _specId As Guid = New Guid("141b455a-7e0a-47db-9c6e-60e65cdd0219")

      ''' <summary>
      ''' The constructor is private because the class exposes only shared members and is never
      ''' instantiated.
      ''' </summary>
      Private Sub New()
         'This class should not be instantiated.
      End Sub

      ''' <summary>
      ''' QueueBusinessProcessEditFormData.DataFormInstanceID returns this value, so the loader and
      ''' the data class always name the same form.
      ''' </summary>
      Public Shared ReadOnly Property SpecId As Guid
         Get
            Return _specId
         End Get
      End Property

      ''' <summary>
      ''' creates a basic <see cref="DataFormLoadRequest"/> that can be modified for use in a <see cref="LoadData(DorveTecWebServiceProvider, DataFormLoadRequest)"/> call.
      ''' </summary>
      ''' <param name="provider">the <see cref="DorveTecWebServiceProvider"/> providing access to the current context.</param>
      ''' <returns>the lookup request object.</returns>
      Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
         ' The request carries only the spec ID. Callers set RecordID or other options before
         ' passing it to LoadData.
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function

      ''' <summary>
      ''' Loads data into a single row of data.
      ''' </summary>
      ''' <param name="provider">the <see cref="DorveTecWebServiceProvider"/> providing access to the current context.</param>
      ''' <param name="recordID">the ID of the record to be loaded</param>
      ''' <returns>the lookup to load</returns>
      Public Shared Function LoadData(
         provider As DorveTecWebServiceProvider,
         recordID As [String]
      ) As QueueBusinessProcessEditFormData
         
         Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
         ' The record ID goes through as a string, with no parsing or checks here.
         request.RecordID = recordID
         
         Return LoadData(provider, request)
      End Function

      ''' <summary>
      ''' Loads data into a single row of data.
      ''' </summary>
      ''' <param name="provider">the <see cref="DorveTecWebServiceProvider"/> providing access to the current context.</param>
      ''' <param name="request">the request to make for this data.</param>
      ''' <returns>the lookup to load</returns>
      Public Shared Function LoadData(
         provider As DorveTecWebServiceProvider,
         request As DataFormLoadRequest
      ) As QueueBusinessProcessEditFormData
         ' The type argument selects QueueBusinessProcessEditFormData as the class the reply is
         ' turned into.
         Return DataFormServices.GetFormData(Of QueueBusinessProcessEditFormData)(provider, request)
      End Function

   End Class



End Namespace
