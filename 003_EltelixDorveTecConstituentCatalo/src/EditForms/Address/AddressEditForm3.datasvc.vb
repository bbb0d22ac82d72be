' Converts the address edit form's two origin codes between their display text and enum values,
' and loads that form's data through the web service. ORIGINCODEVALUES_GetList supplies the
' display strings, and ORIGINCODEVALUES_GetId and ORIGINCODEVALUES_GetDescription translate
' between those strings and the enum in both directions. Loading by record ID builds a request
' keyed to the form's spec ID, sets the record ID, then hands it to the request overload, which
' fetches the typed data.
Namespace EditForms.Address

Public NotInheritable Class AddressEditForm3Codes
    
    Private Sub New()
        MyBase.New
    End Sub
    
    Public Shared Function ORIGINCODEVALUES_GetList() As String()
        ' The bound of 1 gives two slots, and each string must match a Case label in
        ' ORIGINCODEVALUES_GetId exactly so that a chosen item converts back.
        Dim descriptionList(1) As String
        descriptionList(0) = "User"
        descriptionList(1) = "Web Forms"
        Return descriptionList
    End Function
    
    Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data.ORIGINCODEVALUES
        ' Any text other than the two listed strings throws ArgumentOutOfRangeException, which
        ' names the parameter.
        Select Case description
            Case "User"
                Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data.ORIGINCODEVALUES.User
            Case "Web Forms"
                Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data.ORIGINCODEVALUES.Web_Forms
            Case Else
                Throw New System.ArgumentOutOfRangeException("description")
        End Select
    End Function
    
    Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data.ORIGINCODEVALUES) As String
        Select Case id
            Case Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data.ORIGINCODEVALUES.User
                Return "User"
            Case Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data.ORIGINCODEVALUES.Web_Forms
                Return "Web Forms"
            Case Else
                ' Unlike ORIGINCODEVALUES_GetId, an unlisted value yields an empty string instead
                ' of throwing.
                Return String.Empty
        End Select
    End Function
End Class


<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public Partial NotInheritable Class AddressEditForm3
    
    Private Shared ReadOnly _specId As System.Guid
    
    Private Sub New()
        MyBase.New
    End Sub
    
    Public Shared ReadOnly Property SpecId As System.Guid
        Get
            Return _specId
        End Get
    End Property
    
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' The spec ID is what ties the request to this form, and callers may set more fields
        ' before passing it to LoadData.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        request = CreateLoadRequest(provider)
        request.RecordID = recordID
        Return LoadData(provider, request)
    End Function
    
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3Data
        ' GetFormData returns the form's data typed as AddressEditForm3Data.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AddressEditForm3Data)(provider, request)
    End Function
End Class
End Namespace
