#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Address
    ''' <summary>
    '''     Defines the IDs needed to work with the Address Batch Address View form
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressBatchAddressViewForm

        ''' <summary>
        '''     Spec ID of the AddressBatchAddress.DataForm view form
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        '''     Prevents a default instance of the AddressBatchAddressViewForm class from being created
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        '''     Gets the spec ID of the AddressBatchAddress.DataForm view form
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                ' Both the load request and DataFormInstanceID read this value, so the form and
                ' its data class always name the same spec.
                Return _specId
            End Get
        End Property ' SpecId

        ''' <summary>
        '''     Creates an object that can be used to request form data
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <returns>DataFormLoadRequest object with the spec ID of the form set</returns>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request carries only the spec ID here. The record ID is set by the caller or by
            ' the record ID overload of LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function ' CreateRequest

        ''' <summary>
        '''     Loads the form data for the specified record ID and returns the form data as an object
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <param name="recordId">Specifies the record to load</param>
        ''' <returns>AddressBatchAddressViewFormData object created from the server reply</returns>
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressBatchAddressViewFormData
            ' The ID is checked before any request is built. The load then goes through the
            ' request overload, so both overloads load the same way.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)
        End Function ' LoadData

        ''' <summary>
        '''     Executes the data form load request and returns the form data as an object
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <param name="request">Defines the request for the form data</param>
        ''' <returns>AddressBatchAddressViewFormData object created from the server reply</returns>
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As DataFormLoadRequest) As AddressBatchAddressViewFormData
            ' The type argument fixes the class the reply is read into. It must be the data class
            ' whose DataFormInstanceID returns this form's SpecId.
            Return DataFormServices.GetFormData(Of AddressBatchAddressViewFormData)(provider, request)
        End Function ' LoadData

    End Class

    ''' <summary>
    '''     Defines the filterData type the Address Batch Address View form
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressBatchAddressViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Property CONSTITUENTNAME As System.String
        Public Property ADDRESSTYPE As System.String
        Public Property ADDRESSBLOCK As System.String
        Public Property CITY As System.String
        Public Property STATE As System.String
        Public Property POSTCODE As System.String
        Public Property COUNTRY As System.String
        Public Property CART As System.String
        Public Property DPC As System.String
        Public Property LOT As System.String
        Public Property STARTDATE As MonthDay
        Public Property ENDDATE As MonthDay
        Public Property [PRIMARY] As System.Nullable(Of System.Boolean)
        Public Property DONOTMAIL As System.Nullable(Of System.Boolean)
        Public Property COUNTY As System.String
        Public Property CONGRESSIONALDISTRICT As System.String
        Public Property STATEHOUSEDISTRICT As System.String
        Public Property STATESENATEDISTRICT As System.String
        Public Property LOCALPRECINCT As System.String
        Public Property INFOSOURCE As System.String
        Public Property REGION As System.String
        Public Property DONOTMAILREASON As System.String

        ''' <inheritdoc/>
        Public Sub New()
        End Sub

        ''' <inheritdoc/>
        Public Sub New(reply As DataFormLoadReply)
            ' A missing reply or missing item gives an object with every property at its default
            ' instead of an exception.
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
            SetValues(reply.DataFormItem)
        End Sub

        ''' <inheritdoc/>
        Public Sub New(dataFormItemXml As String)
            ' This calls the base class overload that takes XML text. Only the DataFormItem
            ' overload is overridden here.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                ' Ties this data class to its form's spec ID. Keep it pointing at the matching
                ' form class if either is renamed or moved.
                Return AddressBatchAddressViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        '''     Used internally to set values from the DataFormItem
        ''' </summary>
        ''' <param name="dfi">Defines the DataFormItem the properties are set from</param>
        Friend Sub SetValues(dfi As DataFormItem)

            ' Each temporary is reset before each read, so a value from one field never carries
            ' into the next.
            Dim tempBoolean As Boolean
            Dim tempField As DataFormFieldValue = Nothing
            Dim tempObject As Object = Nothing
            Dim tempString As String = Nothing

            ' Plain text fields
            tempString = Nothing
            ' Field names come from NameOf, so renaming a property also changes the field looked
            ' up in the item. A field that is not found leaves its property unchanged, so a second
            ' call on a filled object only overwrites the fields present in the new item.
            If dfi.TryGetValueForPropertyAssignment(NameOf(CONSTITUENTNAME), tempString) Then
                CONSTITUENTNAME = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(ADDRESSTYPE), tempString) Then
                ADDRESSTYPE = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(ADDRESSBLOCK), tempString) Then
                ADDRESSBLOCK = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(CITY), tempString) Then
                CITY = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(STATE), tempString) Then
                STATE = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(POSTCODE), tempString) Then
                POSTCODE = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(COUNTRY), tempString) Then
                COUNTRY = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(CART), tempString) Then
                CART = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(DPC), tempString) Then
                DPC = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(LOT), tempString) Then
                LOT = tempString
            End If

            ' MonthDay fields
            tempObject = Nothing
            tempField = Nothing
            ' The raw field is read instead of a typed value because the date may arrive either as
            ' text to parse or as a MonthDay. Nothing and DBNull are skipped and leave STARTDATE
            ' unchanged. Any other type makes DirectCast throw InvalidCastException.
            If dfi.TryGetValue(NameOf(STARTDATE), tempField) Then
                If tempField IsNot Nothing Then
                    tempObject = tempField.Value
                    If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
                        If TypeOf tempObject Is System.String Then
                            ' Parse the add field as a string
                            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(tempObject, System.String))
                        Else
                            ' Otherwise, assign directly
                            Me.STARTDATE = DirectCast(tempObject, MonthDay)
                        End If
                    End If
                End If
            End If
            tempObject = Nothing
            tempField = Nothing
            ' The same rules as STARTDATE apply: text is parsed, a MonthDay is taken as is, and
            ' Nothing or DBNull changes nothing.
            If dfi.TryGetValue(NameOf(ENDDATE), tempField) Then
                If tempField IsNot Nothing Then
                    tempObject = tempField.Value
                    If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
                        If TypeOf tempObject Is System.String Then
                            ' Parse the add field as a string
                            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(tempObject, System.String))
                        Else
                            ' Otherwise, assign directly
                            Me.ENDDATE = DirectCast(tempObject, MonthDay)
                        End If
                    End If
                End If
            End If

            ' Boolean fields
            tempBoolean = Nothing
            ' The value is read into a plain Boolean, so a found field always stores True or False
            ' in the Nullable property. The property keeps its earlier value, which is Nothing on
            ' a new object, only when the field is absent. Setting a Boolean to Nothing gives
            ' False, not an empty value.
            If dfi.TryGetValueForPropertyAssignment(NameOf([PRIMARY]), tempBoolean) Then
                [PRIMARY] = tempBoolean
            End If
            tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(DONOTMAIL), tempBoolean) Then
                DONOTMAIL = tempBoolean
            End If

            ' Plain text fields
            tempString = Nothing
            ' Each field is looked up by name, so the order of these reads has no effect on the
            ' result.
            If dfi.TryGetValueForPropertyAssignment(NameOf(COUNTY), tempString) Then
                COUNTY = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(CONGRESSIONALDISTRICT), tempString) Then
                CONGRESSIONALDISTRICT = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(STATEHOUSEDISTRICT), tempString) Then
                STATEHOUSEDISTRICT = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(STATESENATEDISTRICT), tempString) Then
                STATESENATEDISTRICT = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(LOCALPRECINCT), tempString) Then
                LOCALPRECINCT = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(INFOSOURCE), tempString) Then
                INFOSOURCE = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(REGION), tempString) Then
                REGION = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(DONOTMAILREASON), tempString) Then
                DONOTMAILREASON = tempString
            End If

        End Sub ' SetValues

        ''' <summary>
        ''' Routes the base class load path into SetValues, so the reply constructor and later
        ''' reloads fill the same properties.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class

    ''' <summary>
    '''     Defines the IDs needed to work with the Address Data Review New View form
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressDataReviewNewViewForm

        ''' <summary>
        '''     Spec ID of the AddressDataReviewNew.ViewForm view form
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        '''     Prevents a default instance of the AddressDataReviewNewViewForm class from being created
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        '''     Gets the spec ID of the AddressDataReviewNew.ViewForm view form
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property ' SpecId

        ''' <summary>
        '''     Creates an object that can be used to request form data
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <returns>DataFormLoadRequest object with the spec ID of the form set</returns>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request carries only the spec ID. The record ID is added by the caller or by the
            ' record ID overload.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function ' CreateRequest

        ''' <summary>
        '''     Loads the form data for the specified record ID and returns the form data as an object
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <param name="recordId">Specifies the record to load</param>
        ''' <returns>AddressDataReviewNewViewFormData object created from the server reply</returns>
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressDataReviewNewViewFormData
            ' The ID is checked before the request is built and then loaded through the shared
            ' request overload.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)
        End Function ' LoadData

        ''' <summary>
        '''     Executes the data form load request and returns the form data as an object
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <param name="request">Defines the request for the form data</param>
        ''' <returns>AddressDataReviewNewViewFormData object created from the server reply</returns>
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As DataFormLoadRequest) As AddressDataReviewNewViewFormData
            ' The type argument must be the data class whose DataFormInstanceID returns this
            ' form's SpecId.
            Return DataFormServices.GetFormData(Of AddressDataReviewNewViewFormData)(provider, request)
        End Function ' LoadData

    End Class

    ''' <summary>
    '''     Defines the filterData type the Address Data Review New View form
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressDataReviewNewViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Property ADDRESSTYPECODE As System.String
        Public Property ISPRIMARY As System.Nullable(Of System.Boolean)
        Public Property DONOTMAIL As System.Nullable(Of System.Boolean)
        Public Property STARTDATE As MonthDay
        Public Property ENDDATE As MonthDay
        Public Property ADDRESS As System.String
        Public Property COUNTRY As System.String
        Public Property BEFORE_ADDRESSTYPECODE As System.String
        Public Property BEFORE_ISPRIMARY As System.Nullable(Of System.Boolean)
        Public Property BEFORE_DONOTMAIL As System.Nullable(Of System.Boolean)
        Public Property BEFORE_STARTDATE As MonthDay
        Public Property BEFORE_ENDDATE As MonthDay
        Public Property BEFORE_ADDRESS As System.String
        Public Property BEFORE_COUNTRY As System.String

        ''' <inheritdoc/>
        Public Sub New()
        End Sub

        ''' <inheritdoc/>
        Public Sub New(reply As DataFormLoadReply)
            ' A missing reply or item leaves every property at its default and does not throw.
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
            SetValues(reply.DataFormItem)
        End Sub

        ''' <inheritdoc/>
        Public Sub New(dataFormItemXml As String)
            ' This uses the base class overload for XML text. Only the DataFormItem overload is
            ' overridden here.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                ' Links this data class to the review form's spec ID.
                Return AddressDataReviewNewViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        '''     Used internally to set values from the DataFormItem
        ''' </summary>
        ''' <param name="dfi">Defines the DataFormItem the properties are set from</param>
        Friend Sub SetValues(dfi As DataFormItem)

            Dim tempBoolean As Boolean
            Dim tempField As DataFormFieldValue = Nothing
            Dim tempObject As Object = Nothing
            Dim tempString As String = Nothing

            ' Plain text fields
            tempString = Nothing
            ' Current values and BEFORE_ values are read separately by name. A current value being
            ' set says nothing about whether its BEFORE_ pair was found.
            If dfi.TryGetValueForPropertyAssignment(NameOf(ADDRESSTYPECODE), tempString) Then
                ADDRESSTYPECODE = tempString
            End If

            ' Boolean fields
            tempBoolean = Nothing
            ' Read through a plain Boolean, a found field stores True or False. An absent field
            ' leaves the Nullable property as it was.
            If dfi.TryGetValueForPropertyAssignment(NameOf(ISPRIMARY), tempBoolean) Then
                ISPRIMARY = tempBoolean
            End If
            tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(DONOTMAIL), tempBoolean) Then
                DONOTMAIL = tempBoolean
            End If

            ' MonthDay fields
            tempObject = Nothing
            tempField = Nothing
            ' Text is parsed and a MonthDay is taken as is. Nothing or DBNull leaves the property
            ' unchanged, and any other type throws InvalidCastException.
            If dfi.TryGetValue(NameOf(STARTDATE), tempField) Then
                If tempField IsNot Nothing Then
                    tempObject = tempField.Value
                    If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
                        If TypeOf tempObject Is System.String Then
                            ' Parse the add field as a string
                            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(tempObject, System.String))
                        Else
                            ' Otherwise, assign directly
                            Me.STARTDATE = DirectCast(tempObject, MonthDay)
                        End If
                    End If
                End If
            End If
            tempObject = Nothing
            tempField = Nothing
            If dfi.TryGetValue(NameOf(ENDDATE), tempField) Then
                If tempField IsNot Nothing Then
                    tempObject = tempField.Value
                    If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
                        If TypeOf tempObject Is System.String Then
                            ' Parse the add field as a string
                            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(tempObject, System.String))
                        Else
                            ' Otherwise, assign directly
                            Me.ENDDATE = DirectCast(tempObject, MonthDay)
                        End If
                    End If
                End If
            End If

            ' Plain text fields
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(ADDRESS), tempString) Then
                ADDRESS = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(COUNTRY), tempString) Then
                COUNTRY = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(BEFORE_ADDRESSTYPECODE), tempString) Then
                BEFORE_ADDRESSTYPECODE = tempString
            End If

            ' Boolean fields
            tempBoolean = Nothing
            ' These follow the same rules as the current Boolean fields, independently of them.
            If dfi.TryGetValueForPropertyAssignment(NameOf(BEFORE_ISPRIMARY), tempBoolean) Then
                BEFORE_ISPRIMARY = tempBoolean
            End If
            tempBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(BEFORE_DONOTMAIL), tempBoolean) Then
                BEFORE_DONOTMAIL = tempBoolean
            End If

            ' MonthDay fields
            tempObject = Nothing
            tempField = Nothing
            ' The earlier start date follows the same parsing and skipping rules as STARTDATE.
            If dfi.TryGetValue(NameOf(BEFORE_STARTDATE), tempField) Then
                If tempField IsNot Nothing Then
                    tempObject = tempField.Value
                    If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
                        If TypeOf tempObject Is System.String Then
                            ' Parse the add field as a string
                            Me.BEFORE_STARTDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(tempObject, System.String))
                        Else
                            ' Otherwise, assign directly
                            Me.BEFORE_STARTDATE = DirectCast(tempObject, MonthDay)
                        End If
                    End If
                End If
            End If
            tempObject = Nothing
            tempField = Nothing
            ' The earlier end date follows the same rules as ENDDATE.
            If dfi.TryGetValue(NameOf(BEFORE_ENDDATE), tempField) Then
                If tempField IsNot Nothing Then
                    tempObject = tempField.Value
                    If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
                        If TypeOf tempObject Is System.String Then
                            ' Parse the add field as a string
                            Me.BEFORE_ENDDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(tempObject, System.String))
                        Else
                            ' Otherwise, assign directly
                            Me.BEFORE_ENDDATE = DirectCast(tempObject, MonthDay)
                        End If
                    End If
                End If
            End If

            ' Plain text fields
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(BEFORE_ADDRESS), tempString) Then
                BEFORE_ADDRESS = tempString
            End If
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(BEFORE_COUNTRY), tempString) Then
                BEFORE_COUNTRY = tempString
            End If

        End Sub ' SetValues

        ''' <summary>
        ''' Routes the base class load path into SetValues for this review form.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class

    ''' <summary>
    '''     Defines the IDs needed to work with the Address Detail View form
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressDetailViewForm

        ''' <summary>
        '''     Spec ID of the Address.Detail view form
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        '''     Prevents a default instance of the AddressDetailViewForm class from being created
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        '''     Gets the spec ID of the Address.Detail view form
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                ' Read both by the load request and by AddressDetailViewFormData, so the two stay
                ' tied to one spec.
                Return _specId
            End Get
        End Property ' SpecId

        ''' <summary>
        '''     Creates an object that can be used to request form data
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <returns>DataFormLoadRequest object with the spec ID of the form set</returns>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request carries only the spec ID. The record ID is set afterward by the caller
            ' or by LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function ' CreateRequest

        ''' <summary>
        '''     Loads the form data for the specified record ID and returns the form data as an object
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <param name="recordId">Specifies the record to load</param>
        ''' <returns>AddressDetailViewFormData object created from the server reply</returns>
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As AddressDetailViewFormData
            ' The ID is checked before the request is built, and both overloads then share one
            ' load path.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)
        End Function ' LoadData

        ''' <summary>
        '''     Executes the data form load request and returns the form data as an object
        ''' </summary>
        ''' <param name="provider">API Access Provider</param>
        ''' <param name="request">Defines the request for the form data</param>
        ''' <returns>AddressDetailViewFormData object created from the server reply</returns>
        Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As DataFormLoadRequest) As AddressDetailViewFormData
            ' The type argument must be the data class whose DataFormInstanceID returns this
            ' form's SpecId.
            Return DataFormServices.GetFormData(Of AddressDetailViewFormData)(provider, request)
        End Function ' LoadData

    End Class

End Namespace
