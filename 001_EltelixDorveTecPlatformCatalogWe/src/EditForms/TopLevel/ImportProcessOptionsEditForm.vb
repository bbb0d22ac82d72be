' Loads and saves the options of an import process through a DorveTec data form: a file path and
' an optional impersonation flag with a user name and password. The static
' ImportProcessOptionsEditForm class builds a load request for its form identifier and fetches the
' typed data object through DataFormServices. ImportProcessOptionsEditFormData holds the four
' fields. SetValues fills them from a DataFormItem, and ToDataFormItem turns them back into one
' for saving. Both classes share the identifier in _specId, which the data object reports as
' DataFormInstanceID so the data stays tied to its form.
Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportProcessOptionsEditForm

        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' The constructor is private, so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' This overload builds the default request and forwards it. Callers that must adjust the
        ''' request first should call CreateLoadRequest and the two-argument overload themselves.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Catalog.WebApiClient.EditForms.TopLevel.ImportProcessOptionsEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Catalog.WebApiClient.EditForms.TopLevel.ImportProcessOptionsEditFormData
            ' DataFormServices makes the service call and returns the result as the data class
            ' named in the type argument.
            Return DataFormServices.GetFormData(Of Catalog.WebApiClient.EditForms.TopLevel.ImportProcessOptionsEditFormData)(provider, request)
        End Function

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportProcessOptionsEditFormData
        Inherits EditFormData

        ''' <summary>
        ''' Nothing is passed as the record identifier, so a data object made this way is not tied
        ''' to a record.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

#Region " Reply/Request Constructor "
        ''' <summary>
        ''' The record identifier is read from the request, so request must not be Nothing. A
        ''' Nothing reply, or a reply without a DataFormItem, gives an object with all four
        ''' properties unset.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If (Not (reply) Is Nothing) Then
                If (Not (reply.DataFormItem) Is Nothing) Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If
        End Sub
#End Region
#Region " DFI Constructor "
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub
#End Region
#Region " DataFormItemXml Constructor "
        ''' <summary>
        ''' The raw XML goes to the base class's string overload. The DataFormItem overload,
        ''' overridden at the end of this class, routes into SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region

        Public Property IMPORTFILEPATH() As String

        Public Property IMPERSONATE() As System.Nullable(Of Boolean)

        Public Property IMPERSONATEUSERNAME() As String

        Public Property IMPERSONATEPASSWORD() As String

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ImportProcessOptionsEditForm.SpecId()
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each field is copied only when TryGetValueForPropertyAssignment reports success. Fields
        ''' missing from dfi leave the current property values untouched, so calling this on a
        ''' filled object merges rather than resets.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '
            ' IMPORTFILEPATH
            Dim tempIMPORTFILEPATH As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("IMPORTFILEPATH", tempIMPORTFILEPATH) Then
                Me.IMPORTFILEPATH = tempIMPORTFILEPATH
            End If
            '
            ' IMPERSONATE
            Dim tempIMPERSONATE As Boolean = Nothing
            ' tempIMPERSONATE is a plain Boolean, so a found value always lands as a non-null
            ' Nullable; a stored False becomes IMPERSONATE = False rather than Nothing.
            If dfi.TryGetValueForPropertyAssignment("IMPERSONATE", tempIMPERSONATE) Then
                Me.IMPERSONATE = tempIMPERSONATE
            End If
            '
            ' IMPERSONATEUSERNAME
            Dim tempIMPERSONATEUSERNAME As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("IMPERSONATEUSERNAME", tempIMPERSONATEUSERNAME) Then
                Me.IMPERSONATEUSERNAME = tempIMPERSONATEUSERNAME
            End If
            '
            ' IMPERSONATEPASSWORD
            Dim tempIMPERSONATEPASSWORD As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("IMPERSONATEPASSWORD", tempIMPERSONATEPASSWORD) Then
                Me.IMPERSONATEPASSWORD = tempIMPERSONATEPASSWORD
            End If
            '
        End Sub
#Region " BuildDataFormItemForSave() "
        ''' <summary>
        ''' SetValueIfNotNull skips Nothing values, so unset properties are left out of the saved
        ''' item. A Nothing Nullable(Of Boolean) boxes to Nothing and is skipped, while IMPERSONATE
        ''' = False boxes to False and is written.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            '
            ' IMPORTFILEPATH
            value = Me.IMPORTFILEPATH
            dfi.SetValueIfNotNull("IMPORTFILEPATH", value)
            '
            ' IMPERSONATE
            value = Me.IMPERSONATE
            dfi.SetValueIfNotNull("IMPERSONATE", value)
            '
            ' IMPERSONATEUSERNAME
            value = Me.IMPERSONATEUSERNAME
            dfi.SetValueIfNotNull("IMPERSONATEUSERNAME", value)
            '
            ' IMPERSONATEPASSWORD
            value = Me.IMPERSONATEPASSWORD
            dfi.SetValueIfNotNull("IMPERSONATEPASSWORD", value)
            '
            Return dfi
        End Function
#End Region
        ''' <summary>
        ''' This is the hook for refilling an existing object; it forwards to SetValues and merges
        ''' the same way.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
