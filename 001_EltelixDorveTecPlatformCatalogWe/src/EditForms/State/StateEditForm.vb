' Loads and saves one record that has a description, an abbreviation and a nullable inactive flag,
' through a server data form named by a fixed GUID. StateEditForm's shared methods build a load
' request for that GUID, set the record ID and pass the request to DataFormServices.GetFormData,
' which returns a StateEditFormData. StateEditFormData's SetValues copies the three fields out of
' a DataFormItem by field name, and BuildDataFormItemForSave writes them back under the same
' names. The data class reports the same GUID as its DataFormInstanceID, so loading and saving
' target the same form.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.State
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StateEditForm
        ''' <summary>
        ''' The constructor is private and every member is shared, so no instance of this class is
        ''' ever created.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Both CreateLoadRequest and StateEditFormData.DataFormInstanceID use this identifier, so
        ''' changing it moves loading and saving together.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("59125133-7f73-4e30-b4d4-dfad388cf29a")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' This overload builds a request for this form, sets the record ID on it and hands it to
        ''' the request-taking overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As StateEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return StateEditForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Callers that need more request options can build a request with CreateLoadRequest,
        ''' adjust it and pass it here; the type argument decides which data class the reply
        ''' becomes.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As StateEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of StateEditFormData)(provider, request)
        End Function

    End Class

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StateEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Passes Nothing to the base as the record ID, for a record that has no values yet.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Takes the record ID from the request and fills fields only when the reply has an item,
        ''' so a Nothing reply or item leaves every property at Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            'Populate any data returned by the load request
            If (reply IsNot Nothing) _
                        AndAlso (reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' A Nothing item leaves all properties unset instead of failing in SetValues.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (dfi IsNot Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' The XML string goes to the inherited SetValuesFromDataFormItem overload that takes a
        ''' string.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As System.String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        Private _DESCRIPTION As String
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Private _ABBREVIATION As String
        Public Property ABBREVIATION() As String
            Get
                Return _ABBREVIATION
            End Get
            Set(ByVal value As String)
                _ABBREVIATION = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable, so Nothing (no value loaded or set) stays distinct from False.
        ''' </summary>
        Private _INACTIVE As Boolean?
        Public Property INACTIVE() As Boolean?
            Get
                Return _INACTIVE
            End Get
            Set(ByVal value As Boolean?)
                _INACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' Returns StateEditForm.SpecId, which ties this data to the form it was loaded from.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return StateEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' A property is assigned only when TryGetValueForPropertyAssignment returns True, so an
        ''' item that lacks a field keeps that property's current value instead of clearing it.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim valueField As Object = Nothing
            Dim dataFormValueField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            'This is a string type
            Dim retriever_DESCRIPTION As String = Nothing
            'Assign DESCRIPTION  
            retriever_DESCRIPTION = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", retriever_DESCRIPTION) = True) Then
                Me.DESCRIPTION = retriever_DESCRIPTION
            End If

            'This is a string type
            Dim retriever_ABBREVIATION As String = Nothing
            'Assign ABBREVIATION  
            retriever_ABBREVIATION = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ABBREVIATION", retriever_ABBREVIATION) = True) Then
                Me.ABBREVIATION = retriever_ABBREVIATION
            End If

            'This is a boolean type
            Dim retriever_INACTIVE As Boolean = Nothing
            'Assign INACTIVE  
            retriever_INACTIVE = Nothing
            ' The retriever is a plain Boolean, so a found value always stores True or False,
            ' never Nothing.
            If (dfi.TryGetValueForPropertyAssignment("INACTIVE", retriever_INACTIVE) = True) Then
                Me.INACTIVE = retriever_INACTIVE
            End If

            Dim retriever_last_changed_date_utc As DateTime? = Nothing
        End Sub

        ''' <summary>
        ''' Writes each property under the same field name that SetValues reads, so an item built
        ''' here loads back into the same properties; each value is first boxed into valueField as
        ''' Object.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim valueField As Object = Nothing

            'Build DESCRIPTION
            'This is a string type
            valueField = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", valueField)

            'Build ABBREVIATION
            'This is a string type
            valueField = Me.ABBREVIATION
            dfi.SetValueIfNotNull("ABBREVIATION", valueField)

            'Build INACTIVE
            'This is a boolean type
            valueField = Me.INACTIVE
            dfi.SetValueIfNotNull("INACTIVE", valueField)

            Return dfi
        End Function

        ''' <summary>
        ''' Sends base-class calls for filling from an item to SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
