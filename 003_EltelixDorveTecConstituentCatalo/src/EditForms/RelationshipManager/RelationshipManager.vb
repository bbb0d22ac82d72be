' Loads and saves the FUNDRAISERID field of a relationship record through the data form web
' service. RelationshipManagerEditDataForm builds a request keyed by its shared SpecId, sets the
' record ID, and gets back a typed RelationshipManagerEditDataFormData. That class reads
' FUNDRAISERID from a DataFormItem in SetValues and writes it back in BuildDataFormItemForSave, so
' the key string must match in both places.
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.RelationshipManager
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipManagerEditDataForm
        
        ''' <summary>
        ''' Used both to build load requests and as the data class's DataFormInstanceID, so both
        ''' name the same form.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' The request carries only the spec, so RecordID must be set on it before loading.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Sets the record ID on a fresh request and defers to the request overload, so both
        ''' overloads share one GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As RelationshipManagerEditDataFormData
            Dim dataFormLoadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RelationshipManagerEditDataForm.CreateLoadRequest(provider)
            dataFormLoadRequest.RecordID = recordID
            Return RelationshipManagerEditDataForm.LoadData(provider, dataFormLoadRequest)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipManagerEditDataFormData
            Dim response As RelationshipManagerEditDataFormData = DataFormServices.GetFormData(Of RelationshipManagerEditDataFormData)(provider, request)
            Return response
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipManagerEditDataFormData
        Inherits EditFormData

        ''' <summary>
        ''' No value means the field was never loaded or set, and such a value is omitted on save.
        ''' </summary>
        Private _FUNDRAISERID As Nullable(Of Guid)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' request supplies the record ID and must not be Nothing. A missing reply or item leaves
        ''' FUNDRAISERID without a value.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (Not (dfi) Is Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property FUNDRAISERID() As Nullable(Of Guid)
            Get
                Return _FUNDRAISERID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _FUNDRAISERID = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return RelationshipManagerEditDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' FUNDRAISERID is assigned only when the item yields a value, so a missing key keeps the
        ''' existing value. A found Guid always gives a Nullable with HasValue True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim guidValue As Guid
            Dim tempValue As Object = Nothing

            guidValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", guidValue) Then
                FUNDRAISERID = guidValue
            End If

        End Sub

        ''' <summary>
        ''' Boxing a Nullable(Of Guid) with no value gives Nothing, so SetValueIfNotNull leaves
        ''' FUNDRAISERID out and the returned item can be empty.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim tempValue As Object = Nothing

            tempValue = Me.FUNDRAISERID
            dfi.SetValueIfNotNull("FUNDRAISERID", tempValue)

            Return dfi
        End Function

        ''' <summary>
        ''' Item-based loading goes through the same SetValues as the constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
