Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentNoteNotification
''' <summary>
''' Maps the display text of the apply-to choices to APPLYTOCODEVALUES and back. GetId and
''' GetDescription must use the same strings as GetList, or a value picked from the list will fail
''' to convert.
''' </summary>
Public NotInheritable Class ConstituentNoteNotificationAddFormCodes

  ''' <summary>
  ''' Holds only shared members, so it cannot be instantiated.
  ''' </summary>
  Private Sub New()
  End Sub

#Region "ApplyToCodeValues"
  Public Shared Function APPLYTOCODEVALUES_GetList() As String()
    Return New String() {"All users", "Selected users"}
  End Function

  Public Shared Function APPLYTOCODEVALUES_GetId(description As String) As ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES
    Select Case description
      Case "All users"
        Return ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES.All_Users
      Case "Selected users"
        Return ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES.Selected_Users
      Case Else
        ' Any other text, including Nothing or an empty string, throws instead of falling back to
        ' a default.
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  Public Shared Function APPLYTOCODEVALUES_GetDescription(id As ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES) As String
    Select Case id
      Case ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES.All_Users
        Return "All users"
      Case ConstituentNoteNotificationAddFormData.APPLYTOCODEVALUES.Selected_Users
        Return "Selected users"
      Case Else
        ' An id outside the two known members yields an empty string rather than an error, so this
        ' direction does not mirror GetId.
        Return String.Empty
    End Select
  End Function
#End Region
End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentNoteNotificationAddForm
  ''' <summary>
  ''' The server finds the form by this ID. Changing it loads a different form.
  ''' </summary>
  Private Shared ReadOnly _specId As New Guid("CF2203E0-D993-4ACB-ACFA-F571F7F049D4")
  Private Sub New()
  End Sub

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>
  ''' This creates a load request that can be used to retrieve form data.
  ''' It is useful when your application needs to obtain the load request and
  ''' service proxy information to call the web service on another thread.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <returns>a standard DataFormLoadRequest object</returns>
  ''' <remarks>The returned DataFormLoadRequest can be used to obtain
  ''' a DataFormLoadReply via the DataFormServices.GetDataFormLoadReply method.
  ''' The DataFormLoadReply can then be passed to a constructor for
  ''' this FormData class to create a strongly-typed formdata object.</remarks>
  Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
  End Function

  ''' <summary>
  ''' This function makes an appropriate call to the web server and loads
  ''' a strongly-typed formdata with the data needed to construct this form.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <param name="contextRecordId">(SECURITYCONTEXT=Guid)--context for the user that will receive the notifications, if relevant--ex. the group for which we want to return all users who have permission to read it</param>
  ''' <returns>The loaded ConstituentNoteNotificationAddFormData</returns>
  ''' <remarks></remarks>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification.ConstituentNoteNotificationAddFormData
    Dim loadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    ' The record ID is set on the request before the call, so it travels as the security context
    ' of the load.
    loadRequest.ContextRecordID = contextRecordId
    Return LoadData(provider, loadRequest)
  End Function

  ''' <summary>
  ''' This function makes an appropriate call to the web server and loads
  ''' a strongly-typed formdata with the data needed to construct this form.
  ''' </summary>
  ''' <param name="provider">current DorveTecWebServiceProvider instance </param>
  ''' <param name="request">standard DataFormLoadRequest object containing all the 'bag' values and security context for the load request.</param>
  ''' <returns>The loaded ConstituentNoteNotificationAddFormData</returns>
  ''' <remarks></remarks>
  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentNoteNotification.ConstituentNoteNotificationAddFormData
    Return DataFormServices.GetFormData(Of ConstituentNoteNotificationAddFormData)(provider, request)
  End Function

End Class

End Namespace
