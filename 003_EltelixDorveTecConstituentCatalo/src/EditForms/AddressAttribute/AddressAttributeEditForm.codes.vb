Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.AddressAttribute
  ''' <summary>
  ''' Data form code values.  This class only exists if the primary record list, or any list 
  '''   in any data list property data item files references codes.
  ''' </summary>
  Public NotInheritable Class AddressAttributeEditFormCodes

    Private Sub New()
      ' Never instantiate this class.
    End Sub

    '#Region " BOOLEANVALUEVALUES"

    Public Shared Function BOOLEANVALUEVALUES_GetList() As String()

      ' Index 0 is No and index 1 is Yes, in the same order as the descriptions matched below.
      ' Keep this list and both Select Case blocks in step when a value is added.
      Dim listItems(1) As String
      listItems(0) = "No"
      listItems(1) = "Yes"
      Return listItems

    End Function

    ''' <summary>
    ''' Only "No" or "Yes" map to a value. Any other text, including Nothing, throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function BOOLEANVALUEVALUES_GetId(ByVal description As String) As AddressAttributeEditFormData.BOOLEANVALUEVALUES

      Select Case description
        Case "No"
          Return AddressAttributeEditFormData.BOOLEANVALUEVALUES.No
        Case "Yes"
          Return AddressAttributeEditFormData.BOOLEANVALUEVALUES.Yes
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select

    End Function

    ''' <summary>
    ''' An id that is neither No nor Yes returns an empty string instead of throwing.
    ''' </summary>
    Public Shared Function BOOLEANVALUEVALUES_GetDescription(ByVal id As AddressAttributeEditFormData.BOOLEANVALUEVALUES) As String

      Select Case id
        Case AddressAttributeEditFormData.BOOLEANVALUEVALUES.No
          Return "No"
        Case AddressAttributeEditFormData.BOOLEANVALUEVALUES.Yes
          Return "Yes"
        Case Else
          Return String.Empty
      End Select

    End Function

    '#End Region

  End Class

  ''' <summary>
  ''' Form specification information.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AddressAttributeEditForm
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
      ' Never instantiate this class.
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Create a data form request to load or create a AddressAttributeEditFormData object.
    ''' Note:  The result data form request requires that the form loader service url is set before
    '''  calling the Load method.
    ''' </summary>
    ''' <param name="provider">Required service provider.</param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest

      ' Bound only to this form's spec id. Set the record id on the request before loading.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

    End Function

    ''' <summary>
    ''' Load data form data for the base table record with the given record id.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AddressAttributeEditFormData

      ' Shortcut for the request overload with only RecordID filled in.
      Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Load data form data from the given request.  Use this method to set options for loading such
    ''' as the list view used to load the collection of base table records.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AddressAttributeEditFormData

      Return DataFormServices.GetFormData(Of AddressAttributeEditFormData)(provider, request)

    End Function

  End Class

End Namespace
