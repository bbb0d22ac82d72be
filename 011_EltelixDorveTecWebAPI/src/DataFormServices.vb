' Builds data form load and save requests from a provider and a form instance ID, sends them
' through the provider's service, and turns replies into FormData objects or into results made by
' a caller's factory. A save request copies the record ID and item, plus either the add form's
' ContextRecordID or the edit form's TSLong. The load paths copy those same values back the other
' way, so an edit form loaded here already holds the TSLong that its later save sends. The
' named-delegate LoadResults overloads wrap their delegate and hand off to the two Func-based
' overloads. A shared dictionary holds one converter per form instance ID.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

''' <summary>
''' Shared helpers that build, send and unpack data form load and save requests. SOAP faults are
''' rethrown as DorveTecWebServiceException; any other failure becomes an DorveTecException whose message
''' carries the service url and form ID.
''' </summary>
Public NotInheritable Class DataFormServices

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Only the form ID is required; the optional flags ask for values without metadata and without
    ''' value translations.
    ''' </summary>
    Public Shared Function CreateDataFormLoadRequest(ByVal provider As DorveTecWebServiceProvider, ByVal dataFormInstanceID As Guid) As DataFormLoadRequest

        Dim request As DataFormLoadRequest
        request = provider.CreateRequest(Of DataFormLoadRequest)()

        'required
        request.FormID = dataFormInstanceID

        'optional
        request.IncludeMetaData = False
        request.ExcludeValueTranslations = True

        Return request

    End Function

    ''' <summary>
    ''' Creates a save request holding only the form ID; the FormData overload below fills in the
    ''' rest.
    ''' </summary>
    Public Shared Function CreateDataFormSaveRequest(ByVal provider As DorveTecWebServiceProvider, ByVal dataFormInstanceID As Guid) As DataFormSaveRequest

        Dim request As DataFormSaveRequest
        request = provider.CreateRequest(Of DataFormSaveRequest)

        'required
        request.FormID = dataFormInstanceID

        Return request

    End Function

    ''' <summary>
    ''' Fills a save request from a FormData: the record ID and DataFormItem always, plus the add-
    ''' or edit-specific field. For an AddFormData the RecordID is the GUID made in its constructor.
    ''' </summary>
    Public Shared Function CreateDataFormSaveRequest(ByVal provider As DorveTecWebServiceProvider, ByVal formData As FormData) As DataFormSaveRequest

        Dim request As DataFormSaveRequest = DataFormServices.CreateDataFormSaveRequest(provider, formData.DataFormInstanceID)

        'required
        request.ID = formData.RecordID

        'optional - only one is applicable
        Dim addFormData As AddFormData = TryCast(formData, AddFormData)
        ' Add forms send their ContextRecordID and edit forms send the TSLong they got at load;
        ' view forms and other FormData types send neither.
        If Not addFormData Is Nothing Then
            request.ContextRecordID = addFormData.ContextRecordID
        Else
            Dim editFormData As EditFormData = TryCast(formData, EditFormData)
            If Not editFormData Is Nothing Then
                request.TSLong = editFormData.TSLong
            End If
        End If

        'required
        request.DataFormItem = formData.ToDataFormItem

        Return request

    End Function

    ''' <summary>
    ''' FormData.Save comes here: the full request is built before the Try in the other overload, so
    ''' errors from ToDataFormItem reach the caller unwrapped.
    ''' </summary>
    Public Shared Function SaveData(ByVal provider As DorveTecWebServiceProvider, ByVal formData As FormData) As String

        Dim saveRequest As DataFormSaveRequest = CreateDataFormSaveRequest(provider, formData)
        Return SaveData(provider, saveRequest)

    End Function

    ''' <summary>
    ''' Sends a prepared save request and returns the ID reported in the reply.
    ''' </summary>
    Public Shared Function SaveData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormSaveRequest) As String

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If request Is Nothing Then
            Throw New ArgumentNullException("request")
        End If

        Dim service As DorveTecWebService
        service = provider.Service

        Try
            Dim reply As DataFormSaveReply = service.DataFormSave(request)
            Return reply.ID

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(service.ResponseErrorHeaderValue, ex)

        Catch ex As Exception
            ' The message holds the inner message, then on a second line the service url and the
            ' form ID, e.g. "Error calling DataFormSave web service: timed out" followed by "
            ' url=…, dataformInstanceId=…".
            Dim msg As String = String.Format("Error calling DataFormSave web service: {0} " & ControlChars.CrLf & " url={1}, dataformInstanceId={2} ", ex.Message, service.Url, request.FormID)
            Throw New DorveTecException(msg, ex)

        End Try

    End Function

    ''' <summary>
    ''' One-argument factory variant: when the reply has no DataFormItem it returns Nothing, the
    ''' default of T, without calling the factory. It copies no add or edit fields onto the result.
    ''' </summary>
    Public Shared Function LoadResults(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest, _
        ByVal dataFactoryFunction As Func(Of DataFormLoadReply, T)) As T

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If request Is Nothing Then
            Throw New ArgumentNullException("request")
        End If

        Dim service As DorveTecWebService = provider.Service
        Try
            Dim reply As DataFormLoadReply = service.DataFormLoad(request)

            If reply.DataFormItem Is Nothing Then
                Return Nothing
            End If

            ' The factory runs inside the Try, so any exception it throws is also wrapped as a
            ' DorveTecException below.
            Return dataFactoryFunction.Invoke(reply)

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(service.ResponseErrorHeaderValue, ex)

        Catch ex As Exception
            Dim msg As String = String.Format("Error calling DataFormLoad web service: {0} " & ControlChars.CrLf & " url={1}, dataformInstanceId={2} ", ex.Message, service.Url, request.FormID)
            Throw New DorveTecException(msg, ex)

        End Try

    End Function

    ''' <summary>
    ''' Two-argument factory variant: the factory is called even when the reply has no DataFormItem,
    ''' and it also receives the request. After it runs, an AddFormData result gets the request's
    ''' ContextRecordID and an EditFormData result gets the reply's TSLong. RecordID is not set
    ''' here, unlike in GetFormData.
    ''' </summary>
    Public Shared Function LoadResults(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest, _
        ByVal dataFactoryFunction As Func(Of DataFormLoadReply, DataFormLoadRequest, T)) As T

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If request Is Nothing Then
            Throw New ArgumentNullException("request")
        End If

        Dim service As DorveTecWebService = provider.Service

        Try
            Dim reply As DataFormLoadReply = service.DataFormLoad(request)
            Dim data As T = dataFactoryFunction.Invoke(reply, request)

            Dim addFormData As AddFormData = TryCast(data, AddFormData)
            If Not addFormData Is Nothing Then
                addFormData.ContextRecordID = request.ContextRecordID
            Else
                Dim editFormData As EditFormData = TryCast(data, EditFormData)
                If Not editFormData Is Nothing Then
                    editFormData.TSLong = reply.TSLong
                End If
            End If

            Return data

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(service.ResponseErrorHeaderValue, ex)

        Catch ex As Exception
            Dim msg As String = String.Format("Error calling DataFormLoad web service: {0} " & ControlChars.CrLf & " url={1}, dataformInstanceId={2} ", ex.Message, service.Url, request.FormID)
            Throw New DorveTecException(msg, ex)

        End Try

    End Function

    ''' <summary>
    ''' Wraps the named delegate in a Func for the two-argument overload, so the add and edit fields
    ''' are copied onto the result.
    ''' </summary>
    Public Shared Function LoadResults(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal dataFactory As DataFormDataFactoryDelegate(Of T), ByVal request As DataFormLoadRequest) As T

        Return LoadResults(Of T)(provider, request, _
            Function(reply As DataFormLoadReply, req As DataFormLoadRequest) dataFactory.Invoke(reply, req))

    End Function

    ''' <summary>
    ''' Wraps the named delegate in a Func for the one-argument overload, so a reply without a
    ''' DataFormItem gives Nothing.
    ''' </summary>
    Public Shared Function LoadResults(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal dataFactory As DataFormDataFactoryFromReplyDelegate(Of T), ByVal request As DataFormLoadRequest) As T

        Return LoadResults(Of T)(provider, request, _
            Function(reply As DataFormLoadReply) dataFactory.Invoke(reply))

    End Function

    ''' <summary>
    ''' Creates T through its parameterless constructor and fills it from the reply. Only the
    ''' service call sits inside the Try, so exceptions from SetValuesFromDataFormItem reach the
    ''' caller unwrapped. If T does not override that method, the base version throws
    ''' NotImplementedException whenever the reply has an item.
    ''' </summary>
    Public Shared Function GetFormData(Of T As {FormData, New})(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As T

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If request Is Nothing Then
            Throw New ArgumentNullException("request")
        End If

        Dim service As DorveTecWebService = provider.Service
        Dim reply As DataFormLoadReply

        Try
            reply = service.DataFormLoad(request)
        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(service.ResponseErrorHeaderValue, ex)
        Catch ex As Exception
            Dim msg As String = String.Format("Error calling DataFormLoad web service: {0} " & ControlChars.CrLf & " url={1}, dataformInstanceId={2} ", ex.Message, service.Url, request.FormID)
            Throw New DorveTecException(msg, ex)
        End Try

        'if we get here, then the values were successfully retrieved
        'now build the data object for easy access to the values.
        Dim formData As T

        'Create the object
        formData = Activator.CreateInstance(Of T)

        ' With a null reply the new, empty T is returned as it is.
        If Not reply Is Nothing Then
            If Not reply.DataFormItem Is Nothing Then
                'set the formData's field values
                formData.SetValuesFromDataFormItem(reply.DataFormItem)
            End If

            Dim addFormData As AddFormData = TryCast(formData, AddFormData)
            If Not addFormData Is Nothing Then
                addFormData.ContextRecordID = request.ContextRecordID
            Else

                'if FormData is an AddFormData object, then the request RecordID 
                'is the ContextRecordID. 
                'So the RecordID will not be set on the added record, and we should 
                'not set it for Add forms.

                'if FormData *is not* an AddFormData object, then the request RecordID is the record identifier used to load the form.  
                formData.RecordID = request.RecordID

                'handle EditFormData objects
                Dim editFormData As EditFormData = TryCast(formData, EditFormData)
                ' Keeping TSLong here means that saving this object later sends it back through
                ' CreateDataFormSaveRequest.
                If Not editFormData Is Nothing Then
                    editFormData.TSLong = reply.TSLong
                End If
            End If
        End If

        Return formData

    End Function

    ''' <summary>
    ''' Converters are keyed by form instance ID. Registering the same ID again keeps only the last
    ''' converter, because the indexer overwrites an entry where Add would throw.
    ''' </summary>
    Private Shared ReadOnly _dataFormConverters As New Dictionary(Of Guid, Func(Of String, FormData))

    Public Shared Sub RegisterDataFormConverter(ByVal dataFormInstanceID As Guid, ByVal converter As Func(Of String, FormData))
        _dataFormConverters(dataFormInstanceID) = converter
    End Sub

    ''' <summary>
    ''' Uses the Guid string constructor, so a null string throws ArgumentNullException and a
    ''' malformed one throws FormatException.
    ''' </summary>
    Public Shared Function ResolveDataFormId(ByVal dataFormId As String) As Guid
        Return New Guid(dataFormId)
    End Function

    ''' <summary>
    ''' Null and empty record IDs are both rejected.
    ''' </summary>
    Public Shared Sub ValidateRecordId(ByVal recordId As String)
        If String.IsNullOrEmpty(recordId) Then
            Throw New ArgumentException("recordID is required for this data form.", "recordId")
        End If
    End Sub

End Class
