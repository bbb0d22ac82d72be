Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
'''<summary>
''' Represents a form for loading field values from the ConstitentPrimaryAddressCountryViewForm data form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class ConstitentPrimaryAddressCountryViewForm
    
    ''' <summary>
    ''' The private constructor keeps the class from being created. It is used only through its
    ''' shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' CreateRequest and the data class's DataFormInstanceID both read this id. Changing it changes
    ''' which form every request loads.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("50013a1f-acf0-49ec-9475-e34cc4a17dd3")
    
    '''<summary>
    '''Returns the Guid of the data form.
    '''</summary>
    Public Shared ReadOnly Property SpecId() As Global.System.Guid
        Get
            Return _specId
        End Get
    End Property
    
    '''<summary>
    '''Creates a data form load request.
    '''</summary>
    '''<returns>Returns a data form load request</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    '''<summary>
    '''Returns the data form's field values for the given record ID.
    '''</summary>
    '''<param name="recordId">Id of the record to load the data form for.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstitentPrimaryAddressCountryViewFormData
        ' The id is checked before the request is built, so no request is created for an id that
        ' fails validation.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        ' The record id is set only on the request built here. A caller using the request overload
        ' must set RecordID itself.
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function
    
    '''<summary>
    '''Returns the data form's field values for the given request.
    '''</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstitentPrimaryAddressCountryViewFormData
        ' This overload does not validate the record id. It sends whatever the given request
        ' holds.
        Return DataFormServices.GetFormData(Of ConstitentPrimaryAddressCountryViewFormData)(provider, request)
    End Function
    
End Class


'''<summary>
''' Represents field values loaded from the ConstitentPrimaryAddressCountryViewForm data form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstitentPrimaryAddressCountryViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' A null reply, or one without a DataFormItem, leaves COUNTRYID as Nothing.
    ''' </summary>
    Public Sub New(ByVal reply As DataFormLoadReply)
        MyBase.New
        If (reply Is Nothing)  _
                    OrElse (reply.DataFormItem Is Nothing) Then
            Return
        End If
        SetValues(reply.DataFormItem)
    End Sub
    
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    
    '''<summary>
    '''The related data form.
    '''</summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return Constituent.ConstitentPrimaryAddressCountryViewForm.SpecId
        End Get
    End Property
    
    '''<summary>
    '''Sets properties from values on the data form item.
    '''</summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim propertyValue As DataFormFieldValue = Nothing
        Dim propertyValue1 As Object = Nothing
        Dim propertyGuid As Guid = Nothing
        ' COUNTRYID is set only when the field is present, so Nothing means the item did not carry
        ' a country.
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", propertyGuid) Then
            Me.COUNTRYID = propertyGuid
        End If
    End Sub
    
    '''<summary>
    '''Sets properties from values on the data form item.
    '''</summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
    
    Public Property COUNTRYID() As Global.System.Nullable(Of Guid)
    
End Class
End Namespace
