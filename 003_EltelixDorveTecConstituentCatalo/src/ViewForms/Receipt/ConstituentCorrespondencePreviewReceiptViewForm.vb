Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Receipt

''' <summary>
''' Provides access to the correspondence preview form present for actions "Preview adhoc" and "Preview scheduled."
''' </summary>
''' <remarks>
''' This ViewForm is intended for use in WebAPI only; it is not for use from within the smart client.   
''' </remarks>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentCorrespondencePreviewReceiptViewForm
    ''' <summary>
    ''' The Guid names this form's spec on the server. CreateRequest and the data class's
    ''' DataFormInstanceID both use it, so changing it here changes both.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("{d9033bff-28e7-4eaa-b5aa-f8f72eca4f1d}")

    ''' <summary>
    ''' Private to prevent instances. Every member is Shared, which is why the static-holder warning
    ''' is suppressed.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>Returns the Guid for the underlying FormSpec.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>Returns a DataFormLoadRequest to load the form through the ServiceProxy.</summary>
    ''' <param name="provider">A service provider facilitating communication with the Eltelix Application Framework service.</param>
    Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec id is set on the new request. The record id is added afterwards, by
        ' LoadData or by the caller.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Returns Data resulting from loading the form registered to the SpecID for the ViewFilter.
    ''' </summary>
    ''' <param name="provider">A service provider facilitating communication with the Eltelix Application Framework service.</param>
    ''' <param name="recordId">Record identifier to be used to load the form.</param>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As ConstituentCorrespondencePreviewReceiptViewFormData
        ' The record id is checked before a request is built.
        DataFormServices.ValidateRecordId(recordId)
        Dim request = CreateRequest(provider)
        request.RecordID = recordId
        ' Passes on to the request overload so that both entry points share one way of reading the
        ' reply.
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Returns Data resulting from loading the form registered to the SpecID for the ViewFilter.
    ''' </summary>
    ''' <param name="provider">A service provider facilitating communication with the Eltelix Application Framework service.</param>
    ''' <param name="request">A DataFormLoadRequest that was created with a call to CreateRequest on this ViewForm.</param>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentCorrespondencePreviewReceiptViewFormData
        ' The type argument decides the result type whatever spec the request names, so the
        ' request should come from CreateRequest.
        Return DataFormServices.GetFormData(Of ConstituentCorrespondencePreviewReceiptViewFormData)(provider, request)
    End Function

End Class

''' <summary>
''' Data object holding the data values that will be exchanged with the form.
''' </summary>
''' <remarks>
''' This ViewData is intended for use in WebAPI only; it is not for use from within the smart client.   
''' </remarks>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentCorrespondencePreviewReceiptViewFormData
    Inherits ViewFormData

    Public Property DATESENT() As DateTime?
    Public Property CORRESPONDENCETYPE() As String
    Public Property DETAILS() As String
    Public Property CATEGORY() As String
    Public Property ADDEDBY() As String
    Public Property COMMENT() As String
    Public RESPONSES As RESPONSES_DATAITEM()
    Public Property SITE() As String

    ''' <summary>
    ''' Initializes a new instance of the <see cref="ConstituentCorrespondencePreviewReceiptViewFormData" /> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the ConstituentCorrespondencePreviewReceiptViewFormData class using a DataFormLoadReply containing data returned from the server.
    ''' </summary>
    ''' <param name="reply">The DataFormLoadReply returned from the server containing the data to be exchanged with the form.</param>
    Public Sub New(reply As DataFormLoadReply)
        ' When the reply or its item is missing, every property stays at Nothing and no exception
        ' is raised.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the ConstituentCorrespondencePreviewReceiptViewFormData class using the provided XML string.  The XML string should contain the SDF form of the property values as found in
    ''' the DataFormItem member returned by the Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply class.
    ''' </summary>
    ''' <param name="dataFormItemXml">SDF formatted XML containing the data form item collection.</param>
    Public Sub New(dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Returns the data form instance Id for the current data form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' Has to match the view form's SpecId so that the data object and the form point at
            ' the same spec.
            Return ConstituentCorrespondencePreviewReceiptViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Set values for this class from a DataFormItem.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem to use to set values at this level.</param>
    Friend Sub SetValues(dfi As DataFormItem)
        Dim value As Object = Nothing, dataFormFieldValue As DataFormFieldValue = Nothing, lastValue As Object, tempValue As Object
        lastValue = Nothing

        Dim temp_DATESENT As DateTime? = Nothing
        ' Each field is written only when the lookup succeeds. A field absent from the item keeps
        ' the property's current value, so SetValues on a filled instance merges rather than
        ' resets.
        If (dfi.TryGetValueForPropertyAssignment("DATESENT", temp_DATESENT)) Then
            DATESENT = temp_DATESENT
        End If

        Dim temp_CORRESPONDENCETYPE As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", temp_CORRESPONDENCETYPE)) Then
            CORRESPONDENCETYPE = temp_CORRESPONDENCETYPE
        End If

        Dim temp_DETAILS As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("DETAILS", temp_DETAILS)) Then
            DETAILS = temp_DETAILS
        End If

        Dim temp_CATEGORY As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("CATEGORY", temp_CATEGORY)) Then
            CATEGORY = temp_CATEGORY
        End If

        Dim temp_ADDEDBY As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("ADDEDBY", temp_ADDEDBY)) Then
            ADDEDBY = temp_ADDEDBY
        End If

        Dim temp_COMMENT As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("COMMENT", temp_COMMENT)) Then
            COMMENT = temp_COMMENT
        End If

        value = Nothing
        dataFormFieldValue = Nothing

        ' RESPONSES keeps its current value (Nothing on a new instance) when the field is missing,
        ' null, DBNull or has no Items. An empty Items list produces a zero-length array.
        If (dfi.TryGetValue("RESPONSES", dataFormFieldValue)) Then
            If (dataFormFieldValue IsNot Nothing) Then
                value = dataFormFieldValue.Value

                If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
                    ' Because value is Object, .Items is bound at run time. A value without an
                    ' Items member fails here.
                    value = value.Items

                    If (value IsNot Nothing) Then

                        Dim collection = New System.Collections.Generic.List(Of RESPONSES_DATAITEM)()
                        Dim itemTemp As RESPONSES_DATAITEM
                        Dim dataFormItem As DataFormItem

                        ' The typed loop variable casts each element to DataFormItem as it is
                        ' read. The server's order of rows is preserved.
                        For Each dataFormItem In value
                            itemTemp = New RESPONSES_DATAITEM()
                            itemTemp.SetValues(dataFormItem)

                            collection.Add(itemTemp)
                        Next

                        ' The array replaces any previous RESPONSES entirely. Nothing is appended.
                        value = collection.ToArray()

                        Me.RESPONSES = CType(value, RESPONSES_DATAITEM())

                    End If
                End If
            End If
        End If

        Dim temp_SITE As String = Nothing
        If (dfi.TryGetValueForPropertyAssignment("SITE", temp_SITE)) Then
            SITE = temp_SITE
        End If
    End Sub

    ''' <summary>
    ''' Sets values on this instance based on the values passed in from XML.
    ''' </summary>
    ''' <param name="dataFormItem">XML containing a serialized DataFormItem serialized in the SDF form of the property values as found
    ''' in the DataFormItem member returned by the Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply class.
    ''' </param>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' A single row of RESPONSES. The parent's SetValues creates one per item.
    ''' </summary>
    Public NotInheritable Class RESPONSES_DATAITEM

        ''' <summary>
        ''' DATE is bracketed because Date is a Visual Basic keyword.
        ''' </summary>
        Public Property [DATE]() As DateTime?
        Public Property RESPONSECATEGORY() As String
        Public Property RESPONSEID() As String

        ''' <summary>
        ''' Set values for this class from a DataFormItem.
        ''' </summary>
        ''' <param name="dfi">The DataFormItem to use to set values at this level.</param>
        Friend Sub SetValues(dfi As DataFormItem)
            Dim value As Object = Nothing, dataFormFieldValue As DataFormFieldValue = Nothing, lastValue As Object, tempValue As Object
            lastValue = Nothing

            Dim temp_DATE As DateTime? = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DATE", temp_DATE)) Then
                Me.DATE = temp_DATE
            End If

            value = Nothing
            dataFormFieldValue = Nothing
            ' Nothing or DBNull leaves RESPONSECATEGORY untouched. A String is assigned directly.
            ' Anything else is converted with CType, so an Integer 42 becomes "42".
            If (dfi.TryGetValue("RESPONSECATEGORY", dataFormFieldValue)) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value

                    If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
                        If (TypeOf (value) Is String) Then
                            tempValue = Nothing
                            tempValue = DirectCast(value, String)
                            Me.RESPONSECATEGORY = CType(tempValue, String)
                        Else
                            Me.RESPONSECATEGORY = CType(value, String)
                        End If

                    End If

                End If

            End If
            value = Nothing
            dataFormFieldValue = Nothing
            ' Same handling as RESPONSECATEGORY: a missing, null or DBNull value leaves RESPONSEID
            ' unchanged.
            If (dfi.TryGetValue("RESPONSEID", dataFormFieldValue)) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    value = dataFormFieldValue.Value

                    If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
                        If (TypeOf (value) Is String) Then
                            tempValue = Nothing
                            tempValue = DirectCast(value, String)
                            Me.RESPONSEID = CType(tempValue, String)
                        Else
                            Me.RESPONSEID = CType(value, String)
                        End If

                    End If

                End If

            End If
        End Sub

#Region "Save"

        ''' <summary>
        ''' Build a DataFormItem from this instance suitable for use in save operations.  DataFormItem created
        ''' will have properties based on the DataFormItem property type.
        ''' Do not pass Nullable types into SetValueIfNotNull().  All values
        ''' stored in the DataFormItem should be value types or reference types, not Nullable types.  SetValueIfNotNull()
        ''' will break badly if a Nullable value type with HasValue true is passed as a value.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem

            Dim dfi As New DataFormItem()

            Dim newValueObject As Object = Nothing

            ' Storing the DateTime? in an Object boxes it as Nothing or a plain DateTime, so no
            ' Nullable is passed to SetValueIfNotNull, as the summary requires.
            newValueObject = Me.[DATE]
            dfi.SetValueIfNotNull("DATE", newValueObject)
            newValueObject = Me.RESPONSECATEGORY
            dfi.SetValueIfNotNull("RESPONSECATEGORY", newValueObject)
            newValueObject = Me.RESPONSEID
            dfi.SetValueIfNotNull("RESPONSEID", newValueObject)

            Return dfi

        End Function
#End Region
    End Class
End Class

End Namespace
