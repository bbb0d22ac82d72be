' Loads and carries the data for a relationship-manager add form that has a single field,
' FUNDRAISERID. RelationshipManagerAddDataForm builds a load request for its spec id and can set
' the context record id on it. It obtains a RelationshipManagerAddDataFormData through
' DataFormServices.GetFormData. The data class reads the field in SetValues, writes it in
' BuildDataFormItemForSave, and reports the loader's SpecId as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.RelationshipManager
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipManagerAddDataForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, RelationshipManagerAddDataForm._specId)
        End Function
        
        ''' <summary>
        ''' Sets ContextRecordID on a new request and delegates to the request overload, so both
        ''' paths end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipManagerAddDataFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RelationshipManagerAddDataForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return RelationshipManagerAddDataForm.LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipManagerAddDataFormData
            Return DataFormServices.GetFormData(Of RelationshipManagerAddDataFormData)(provider, request)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipManagerAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        ''' <summary>
        ''' Stays Nothing until a loaded item supplies FUNDRAISERID or a caller sets it.
        ''' </summary>
        Private _FUNDRAISERID As System.Nullable(Of System.Guid)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the value only when the reply and its DataFormItem both exist; otherwise
        ''' FUNDRAISERID stays Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub
        
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property FUNDRAISERID() As System.Nullable(Of System.Guid)
            Get
                Return Me._FUNDRAISERID
            End Get
            Set
                Me._FUNDRAISERID = value
            End Set
        End Property
        
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return RelationshipManagerAddDataForm.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' A Nothing item returns at once, and a missing FUNDRAISERID field leaves the current
        ''' value. The Guid local is non-nullable, so a successful read always gives the property a
        ''' value.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim FUNDRAISERIDLocal As System.Guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", FUNDRAISERIDLocal) Then
                Me.FUNDRAISERID = FUNDRAISERIDLocal
            End If
        End Sub
        
        ''' <summary>
        ''' Builds a fresh item per call. An unset FUNDRAISERID boxes to Nothing and is passed to
        ''' SetValueIfNotNull as such.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            value = Me.FUNDRAISERID
            dfi.SetValueIfNotNull("FUNDRAISERID", value)
            Return dfi
        End Function
        
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
