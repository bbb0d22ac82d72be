' Defines two pairs of types for loading and editing interaction notes through the data form
' service: a static form class that owns a spec ID and builds load requests, and a data class that
' maps form fields to properties. A load runs LoadData(recordID), then CreateLoadRequest, then
' LoadData(request), then DataFormServices.GetFormData, which returns the typed data object.
' ToDataFormItem later turns the edited properties back into an item for save. The second pair
' adds HTMLNOTE, which is read from the raw field value instead of through
' TryGetValueForPropertyAssignment, and each data class reports its own form's SpecId through
' DataFormInstanceID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace EditForms.ConstituentInteractionNote
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionNoteEditForm
        Private Sub New()
            ' Prevent creating an instance of this class since it only contains static members.
        End Sub
        ''' <summary>
        ''' Used by CreateLoadRequest and, through SpecId, by
        ''' ConstituentInteractionNoteEditFormData.DataFormInstanceID, so requests and data objects
        ''' of this form carry the same value.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Returns a request bound to this form's spec ID with no record set; callers fill
        ''' RecordID, as LoadData does, or other settings before loading.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        ''' <summary>
        ''' Builds the request, stamps the record ID on it, then defers to the request overload so
        ''' both overloads load the same way.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInteractionNoteEditFormData
            Dim request As DataFormLoadRequest
            request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        ''' <summary>
        ''' GetFormData(Of T) produces the typed data object for the request; use this overload when
        ''' the request needs more than a record ID.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentInteractionNoteEditFormData
            Return DataFormServices.GetFormData(Of ConstituentInteractionNoteEditFormData)(provider, request)
        End Function
    End Class
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionNoteEditFormData
        Inherits EditFormData
        ''' <summary>
        ''' Loaded with the other fields but not written by BuildDataFormItemForSave, so edits to it
        ''' are not included in the save item.
        ''' </summary>
        Private _HEADERCONTENTKEY As String
        Private _TITLE As String
        Private _DATEENTERED As Date?
        Private _AUTHORID As Guid?
        Private _NOTETYPECODEID As Guid?
        Private _TEXTNOTE As String
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            ' The request must be non-Nothing because its RecordID is read before anything else; a
            ' missing reply or item only leaves the fields unset.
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
            ' Hands the raw XML to the inherited string overload of SetValuesFromDataFormItem
            ' instead of calling SetValues directly.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        Public Property HEADERCONTENTKEY() As String
            Get
                Return _HEADERCONTENTKEY
            End Get
            Set(value As String)
                _HEADERCONTENTKEY = value
            End Set
        End Property
        Public Property TITLE() As String
            Get
                Return _TITLE
            End Get
            Set(value As String)
                _TITLE = value
            End Set
        End Property
        Public Property DATEENTERED() As Date?
            Get
                Return _DATEENTERED
            End Get
            Set(value As Date?)
                _DATEENTERED = value
            End Set
        End Property
        Public Property AUTHORID() As Guid?
            Get
                Return _AUTHORID
            End Get
            Set(value As Guid?)
                _AUTHORID = value
            End Set
        End Property
        Public Property NOTETYPECODEID() As Guid?
            Get
                Return _NOTETYPECODEID
            End Get
            Set(value As Guid?)
                _NOTETYPECODEID = value
            End Set
        End Property
        Public Property TEXTNOTE() As String
            Get
                Return _TEXTNOTE
            End Get
            Set(value As String)
                _TEXTNOTE = value
            End Set
        End Property
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentInteractionNoteEditForm.SpecId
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
            ' Reset before each string field so a read never starts from the previous field's
            ' text; fields absent from the item keep their current values.
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", stringValue) Then
                Me.HEADERCONTENTKEY = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
                Me.TITLE = stringValue
            End If
            ' dateValue is not reset here because this is its only read.
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateValue) Then
                Me.DATEENTERED = dateValue
            End If
            ' The Guid local is non-nullable, so a successful read always gives AUTHORID and
            ' NOTETYPECODEID a value, even when that value is Guid.Empty.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
                Me.AUTHORID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", guidValue) Then
                Me.NOTETYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", stringValue) Then
                Me.TEXTNOTE = stringValue
            End If
        End Sub
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem
            Dim value As Object = Nothing
            ' Builds a fresh item on each call. Boxing an empty Date? or Guid? gives Nothing, so
            ' SetValueIfNotNull handles unset nullable fields the same way as Nothing strings.
            value = Me.TITLE
            result.SetValueIfNotNull("TITLE", value)
            value = Me.DATEENTERED
            result.SetValueIfNotNull("DATEENTERED", value)
            value = Me.AUTHORID
            result.SetValueIfNotNull("AUTHORID", value)
            value = Me.NOTETYPECODEID
            result.SetValueIfNotNull("NOTETYPECODEID", value)
            value = Me.TEXTNOTE
            result.SetValueIfNotNull("TEXTNOTE", value)
            Return result
        End Function
        ''' <summary>
        ''' Entry point for refreshing an existing instance; fields are not cleared first, so
        ''' anything missing from the new item keeps its earlier value.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionNoteEditForm2
        Private Sub New()
            ' Prevent creating an instance of this class since it only contains static members.
        End Sub
        ''' <summary>
        ''' A distinct field from the first form's _specId; ConstituentInteractionNoteEditForm2Data
        ''' reports this one through DataFormInstanceID.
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
        ''' Same load path as the first form, but typed to the data class that also carries
        ''' HTMLNOTE.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInteractionNoteEditForm2Data
            Dim request As DataFormLoadRequest
            request = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentInteractionNoteEditForm2Data
            Return DataFormServices.GetFormData(Of ConstituentInteractionNoteEditForm2Data)(provider, request)
        End Function
    End Class
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionNoteEditForm2Data
        Inherits EditFormData
        Private _HEADERCONTENTKEY As String
        Private _TITLE As String
        Private _DATEENTERED As Date?
        Private _AUTHORID As Guid?
        Private _NOTETYPECODEID As Guid?
        Private _TEXTNOTE As String
        ''' <summary>
        ''' Present only in this data class; it is read from the raw field value and added to the
        ''' save item after TEXTNOTE.
        ''' </summary>
        Private _HTMLNOTE As String
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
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
        Public Property HEADERCONTENTKEY() As String
            Get
                Return _HEADERCONTENTKEY
            End Get
            Set(value As String)
                _HEADERCONTENTKEY = value
            End Set
        End Property
        Public Property TITLE() As String
            Get
                Return _TITLE
            End Get
            Set(value As String)
                _TITLE = value
            End Set
        End Property
        Public Property DATEENTERED() As Date?
            Get
                Return _DATEENTERED
            End Get
            Set(value As Date?)
                _DATEENTERED = value
            End Set
        End Property
        Public Property AUTHORID() As Guid?
            Get
                Return _AUTHORID
            End Get
            Set(value As Guid?)
                _AUTHORID = value
            End Set
        End Property
        Public Property NOTETYPECODEID() As Guid?
            Get
                Return _NOTETYPECODEID
            End Get
            Set(value As Guid?)
                _NOTETYPECODEID = value
            End Set
        End Property
        Public Property TEXTNOTE() As String
            Get
                Return _TEXTNOTE
            End Get
            Set(value As String)
                _TEXTNOTE = value
            End Set
        End Property
        Public Property HTMLNOTE() As String
            Get
                Return _HTMLNOTE
            End Get
            Set(value As String)
                _HTMLNOTE = value
            End Set
        End Property
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentInteractionNoteEditForm2.SpecId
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
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", stringValue) Then
                Me.HEADERCONTENTKEY = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
                Me.TITLE = stringValue
            End If
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateValue) Then
                Me.DATEENTERED = dateValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
                Me.AUTHORID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", guidValue) Then
                Me.NOTETYPECODEID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", stringValue) Then
                Me.TEXTNOTE = stringValue
            End If
            ' HTMLNOTE reads the DataFormFieldValue itself; Result and DFFV are cleared first so
            ' no earlier value leaks into this field.
            Result = Nothing
            DFFV = Nothing
            If dfi.TryGetValue("HTMLNOTE", DFFV) Then
                If DFFV IsNot Nothing Then
                    Result = DFFV.Value
                    ' A Nothing or DBNull field value leaves HTMLNOTE unchanged and does not set
                    ' it to Nothing. For example, a database NULL in the loaded note keeps any
                    ' HTMLNOTE the caller set earlier.
                    If Result IsNot Nothing AndAlso Result IsNot DBNull.Value Then
                        If TypeOf Result Is String Then
                            Me.HTMLNOTE = CType(Result, String)
                        Else
                            ' A non-string value is converted with CType, which throws
                            ' InvalidCastException if it has no String conversion.
                            Me.HTMLNOTE = CType(Result, String)
                        End If
                    End If
                End If
            End If
        End Sub
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem
            Dim value As Object = Nothing
            value = Me.TITLE
            result.SetValueIfNotNull("TITLE", value)
            value = Me.DATEENTERED
            result.SetValueIfNotNull("DATEENTERED", value)
            value = Me.AUTHORID
            result.SetValueIfNotNull("AUTHORID", value)
            value = Me.NOTETYPECODEID
            result.SetValueIfNotNull("NOTETYPECODEID", value)
            value = Me.TEXTNOTE
            result.SetValueIfNotNull("TEXTNOTE", value)
            ' HTMLNOTE is sent together with TEXTNOTE, so both forms of the note go out in one
            ' save item.
            value = Me.HTMLNOTE
            result.SetValueIfNotNull("HTMLNOTE", value)
            Return result
        End Function
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
