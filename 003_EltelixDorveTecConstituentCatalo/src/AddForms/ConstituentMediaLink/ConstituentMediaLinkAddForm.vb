Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentMediaLink

    ''' <summary>
    ''' Static-only entry point for the media link add form. The private constructor below keeps it
    ''' from being instantiated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMediaLinkAddForm

        Private Shared ReadOnly _specId As Guid

        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return ConstituentMediaLinkAddForm._specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentMediaLinkAddForm._specId)
        End Function

        ''' <summary>
        ''' The context record ID is passed through as a string and set on the request before it is
        ''' sent. The form defaults come back for that record.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentMediaLinkAddFormData
            ' The context record ID has to be on the request before LoadData sends it, because the
            ' defaults returned are specific to that record.
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId

            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Callers that need more than a context record ID can start from CreateLoadRequest, adjust
        ''' the request and pass it here; the reply comes back typed as
        ''' ConstituentMediaLinkAddFormData.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentMediaLinkAddFormData
            Return DataFormServices.GetFormData(Of ConstituentMediaLinkAddFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMediaLinkAddFormData
        Inherits AddFormData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' If the reply or its DataFormItem is Nothing, every property stays unset.
        ''' </summary>
        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            Me.New()
            If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(dfi As DataFormItem)
            Me.New()
            Me.SetValues(dfi)
        End Sub

        Public Sub New(dataFormItemXml As String)
            Me.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Read on load but never written by BuildDataFormItemForSave, so it is not part of the
        ''' save item.
        ''' </summary>
        Public Property [CONTEXTTYPE] As Integer?

        Public Property [TITLE] As String

        Public Property [DATEENTERED] As System.DateTime?

        Public Property [MEDIAURL] As String

        Public Property [AUTHORID] As Guid?

        Public Property [MEDIALINKTYPECODEID] As Guid?

        ''' <summary>
        ''' Returning the same SpecId that the load requests use ties saved data to the form it was
        ''' loaded from.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ConstituentMediaLinkAddForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Saving goes through BuildDataFormItemForSave, so only the five editable fields can
        ''' appear in the result.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' A Nothing dfi is ignored, and fields absent from it keep their current values.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)

            If dfi Is Nothing Then Return

            ' Declared fresh and used once, so it holds Nothing until the DATEENTERED lookup fills
            ' it.
            Dim dateInternal As Date?

            ' The type is non-nullable, so a successful lookup always gives AUTHORID or
            ' MEDIALINKTYPECODEID a value, never Nothing.
            Dim guidInternal As Guid

            Dim objInternal As Object = Nothing
            Dim fieldInternal As DataFormFieldValue = Nothing
            Dim intInternal As Integer?
            Dim strInternal As String = Nothing

            objInternal = Nothing
            fieldInternal = Nothing
            ' CONTEXTTYPE reads the raw field instead of using TryGetValueForPropertyAssignment. A
            ' missing field, a Nothing field, a Nothing value or DBNull all leave the current
            ' CONTEXTTYPE unchanged.
            If (dfi.TryGetValue("CONTEXTTYPE", fieldInternal)) Then

                If (fieldInternal IsNot Nothing) Then
                    objInternal = fieldInternal.Value

                    ' A string value is parsed by DataListUtility; any other value goes through
                    ' CType to Integer?.
                    If ((objInternal IsNot Nothing) AndAlso (Not objInternal Is DBNull.Value)) Then
                        If TypeOf objInternal Is String Then
                            Me.CONTEXTTYPE = DataListUtility.DataListStringValueToInt(CType(objInternal, String))
                        Else
                            Me.CONTEXTTYPE = CType(objInternal, Integer?)
                        End If
                    End If
                End If

            End If

            ' Each lookup starts from a reset local, and the If leaves the property untouched when
            ' the field is absent.
            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("TITLE", strInternal)) Then
                Me.TITLE = strInternal
            End If

            ' If dfi carries only TITLE, DATEENTERED, MEDIAURL and both GUID properties keep
            ' whatever they held before this call.
            If (dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateInternal)) Then
                Me.DATEENTERED = dateInternal
            End If

            strInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MEDIAURL", strInternal)) Then
                Me.MEDIAURL = strInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("AUTHORID", guidInternal)) Then
                Me.AUTHORID = guidInternal
            End If

            guidInternal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPECODEID", guidInternal)) Then
                Me.MEDIALINKTYPECODEID = guidInternal
            End If

        End Sub

        ''' <summary>
        ''' Unset Nullable values box to Nothing before reaching SetValueIfNotNull. CONTEXTTYPE is
        ''' left out entirely.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem

            ' Each call builds a new item, so repeated saves never share state.
            Dim returnValue As New DataFormItem()

            ' One boxed Object carries every property into SetValueIfNotNull. For example, if
            ' AUTHORID was never set and DATEENTERED was, the result has a DATEENTERED field and
            ' no AUTHORID field.
            Dim objInternal As Object
            objInternal = Nothing

            ' A TITLE of Nothing produces no TITLE field at all, rather than a field holding
            ' Nothing.
            objInternal = Me.TITLE
            returnValue.SetValueIfNotNull("TITLE", objInternal)

            objInternal = Me.DATEENTERED
            returnValue.SetValueIfNotNull("DATEENTERED", objInternal)

            objInternal = Me.MEDIAURL
            returnValue.SetValueIfNotNull("MEDIAURL", objInternal)

            objInternal = Me.AUTHORID
            returnValue.SetValueIfNotNull("AUTHORID", objInternal)

            objInternal = Me.MEDIALINKTYPECODEID
            returnValue.SetValueIfNotNull("MEDIALINKTYPECODEID", objInternal)

            Return returnValue
        End Function

        ''' <summary>
        ''' This override sends base-class population through SetValues, so it follows the same
        ''' rules: a Nothing item is skipped, absent fields are kept, and CONTEXTTYPE is parsed.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
