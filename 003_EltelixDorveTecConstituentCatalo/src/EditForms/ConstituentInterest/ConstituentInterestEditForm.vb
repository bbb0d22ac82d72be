' Loads and edits a constituent interest through the data form service. A static form class builds
' requests for its spec ID, and a data class holds the interest code and the note.
' LoadData(recordID) fills a request and hands it to DataFormServices.GetFormData, which yields
' ConstituentInterestEditFormData, and ToDataFormItem sends both fields back. Unlike the note
' forms, every loaded field is also written on save.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace EditForms.ConstituentInterest
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInterestEditForm
        Private Sub New()
            ' Prevent creating an instance of this class since it only contains static members.
        End Sub
        ''' <summary>
        ''' Read by CreateLoadRequest and, through SpecId, by
        ''' ConstituentInterestEditFormData.DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        ''' <summary>
        ''' Sets only RecordID on the new request, then reuses the request overload for the actual
        ''' load.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInterestEditFormData
            Dim request As DataFormLoadRequest
            request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentInterestEditFormData
            Return DataFormServices.GetFormData(Of ConstituentInterestEditFormData)(provider, request)
        End Function
    End Class
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInterestEditFormData
        Inherits EditFormData
        Private _CONSTITUENTINTERESTCODEID As Guid?
        Private _NOTE As String
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            ' Needs a non-Nothing request because RecordID is read here; a missing reply or item
            ' leaves both fields unset.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        Public Property CONSTITUENTINTERESTCODEID() As Guid?
            Get
                Return _CONSTITUENTINTERESTCODEID
            End Get
            Set(value As Guid?)
                _CONSTITUENTINTERESTCODEID = value
            End Set
        End Property
        Public Property NOTE() As String
            Get
                Return _NOTE
            End Get
            Set(value As String)
                _NOTE = value
            End Set
        End Property
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentInterestEditForm.SpecId
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim Result As Object = Nothing
            Dim DFFV As DataFormFieldValue = Nothing
            Dim stringValue As String = Nothing
            Dim guidValue As Guid = Nothing
            Dim dateValue As Date? = Nothing
            guidValue = Guid.Empty
            ' guidValue is a plain Guid, so a successful read always gives
            ' CONSTITUENTINTERESTCODEID a value, even when that value is Guid.Empty.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                Me.CONSTITUENTINTERESTCODEID = guidValue
            End If
            stringValue = Nothing
            ' stringValue is reset first so the read starts from Nothing; if NOTE is absent, the
            ' property keeps its current value.
            If dfi.TryGetValueForPropertyAssignment("NOTE", stringValue) Then
                Me.NOTE = stringValue
            End If
        End Sub
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem
            Dim value As Object = Nothing
            ' An unset code ID boxes to Nothing, so SetValueIfNotNull treats it the same as a
            ' Nothing NOTE.
            value = Me.CONSTITUENTINTERESTCODEID
            result.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", value)
            value = Me.NOTE
            result.SetValueIfNotNull("NOTE", value)
            Return result
        End Function
        ''' <summary>
        ''' Refreshes an existing instance; both fields are only overwritten when present in the new
        ''' item.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
