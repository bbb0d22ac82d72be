Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
''' <summary>
''' Entry point for loading organization merger information. It has only Shared members, and a
''' request must carry a record ID before LoadData sends it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationMergerInformationViewForm
	
    ''' <summary>
    ''' The ID of this View Control or View Form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
	
    Private Sub New()
        MyBase.new()
    End Sub
	
    ''' <summary>
    ''' The ID of this View Control or View Form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property
	
    ''' <summary>
    ''' The request built here has no record ID. Set RecordID before calling LoadData(provider,
    ''' request).
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' The ID is validated before a request is built, so a rejected ID never reaches the service.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As OrganizationMergerInformationViewFormData

        DataFormServices.ValidateRecordId(recordId)

        Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OrganizationMergerInformationViewFormData
        Return DataFormServices.GetFormData(Of OrganizationMergerInformationViewFormData)(provider, request)
    End Function
End Class

''' <summary>
''' Carries a single flag for the organization's merger information.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationMergerInformationViewFormData
    Inherits ViewFormData

    ''' <summary>
    ''' Nothing means the reply did not supply the flag. A value that was found is always True or
    ''' False.
    ''' </summary>
    Private _HASPARENTANDCHILDREN As System.Nullable(Of Boolean)
    Public Property HASPARENTANDCHILDREN As System.Nullable(Of Boolean)
        Get
            Return _HASPARENTANDCHILDREN
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _HASPARENTANDCHILDREN = value
        End Set
    End Property
        
    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Creates a new instance using the values from a data form load reply.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
        MyBase.new()

        ' Without a reply or form item, the flag stays Nothing.
        If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new instance using the values from a data form item xml string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.new()
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the ID of the data form class that this form data represents.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return OrganizationMergerInformationViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Sets HASPARENTANDCHILDREN only when the lookup succeeds and otherwise keeps any earlier
    ''' value.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As DataForms.DataFormItem)
        ' dim arguments used in property setting below.
        Dim obj As Object = Nothing
        Dim dffv As DataForms.DataFormFieldValue = Nothing
        Dim boolArg As Boolean

            obj = Nothing
            dffv = Nothing

            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("HASPARENTANDCHILDREN", boolArg) Then
                Me.HASPARENTANDCHILDREN = boolArg
            End If          
    
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
End Class
End Namespace
