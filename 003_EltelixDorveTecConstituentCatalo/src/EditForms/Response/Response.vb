' Loads and saves a response record's RESPONSE text, CODE and ISINACTIVE flag through the data
' form web service. ResponseEditForm builds a load request keyed by its shared SpecId, stamps the
' record ID on it, and asks DataFormServices for a typed ResponseEditFormData. SetValues copies
' the three fields out of a DataFormItem, and BuildDataFormItemForSave packs them into a new one
' under the same key strings.
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Response
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ResponseEditForm
        
        ''' <summary>
        ''' Shared by load requests and by ResponseEditFormData.DataFormInstanceID, so both report
        ''' one form identity.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Only shared members are used, and the private constructor blocks instances.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a request bound to this form's spec only. RecordID has to be set before it is
        ''' loaded.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Both overloads end in the same GetFormData call. This one just builds the request and
        ''' sets its RecordID first.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As ResponseEditFormData
            Dim dataFormLoadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ResponseEditForm.CreateLoadRequest(provider)
            dataFormLoadRequest.RecordID = recordID
            Return ResponseEditForm.LoadData(provider, dataFormLoadRequest)
        End Function
        
        ''' <summary>
        ''' A caller holding a request from CreateLoadRequest can adjust it before passing it here.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ResponseEditFormData
            Dim response As ResponseEditFormData = DataFormServices.GetFormData(Of ResponseEditFormData)(provider, request)
            Return response
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ResponseEditFormData
        Inherits EditFormData

        ''' <summary>
        ''' Nothing, or no value for ISINACTIVE, means the field was never loaded or set, and such
        ''' fields are omitted on save.
        ''' </summary>
        Private _RESPONSE As String
        Private _CODE As String
        Private _ISINACTIVE As Nullable(Of Boolean)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' request supplies the record ID and must not be Nothing. A missing reply or item leaves
        ''' all three fields unset.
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

        ''' <summary>
        ''' The XML text goes to the string overload of SetValuesFromDataFormItem from EditFormData.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property RESPONSE() As String
            Get
                Return _RESPONSE
            End Get
            Set(ByVal value As String)
                _RESPONSE = value
            End Set
        End Property

        Public Property CODE() As String
            Get
                Return _CODE
            End Get
            Set(ByVal value As String)
                _CODE = value
            End Set
        End Property

        Public Property ISINACTIVE() As Nullable(Of Boolean)
            Get
                Return _ISINACTIVE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISINACTIVE = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ResponseEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each field changes only when its key yields a value, so missing keys leave current
        ''' values in place. Each local is reset before its lookup so one field's result does not
        ''' leak into the next.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempValue As Object = Nothing
            Dim strValue As String
            Dim bValue As Boolean

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RESPONSE", strValue) Then
                RESPONSE = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CODE", strValue) Then
                CODE = strValue
            End If

            ' Boolean resets to False, so a found ISINACTIVE always stores True or False rather
            ' than no value.
            bValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", bValue) Then
                ISINACTIVE = bValue
            End If

        End Sub

        ''' <summary>
        ''' A Nothing string, or an ISINACTIVE with no value, boxes to Nothing and is skipped by
        ''' SetValueIfNotNull. For example, with only CODE set, only the CODE key is passed a value.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim tempValue As Object = Nothing

            tempValue = Me.RESPONSE
            dfi.SetValueIfNotNull("RESPONSE", tempValue)
            tempValue = Me.CODE
            dfi.SetValueIfNotNull("CODE", tempValue)
            tempValue = Me.ISINACTIVE
            dfi.SetValueIfNotNull("ISINACTIVE", tempValue)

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
