' Holds the editable fields of an interaction media link form and converts them to and from the
' DataFormItem used by the data form service. Values come in through the constructors or
' SetValuesFromDataFormItem, and each of these funnels into SetValues. Values go out through
' ToDataFormItem, which builds a fresh item on each call. HEADERCONTENTKEY is filled on load but
' left out of the item built for save, so changes to it are not sent back.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace EditForms.ConstituentInteractionMediaLink
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentInteractionMediaLinkEditFormData
        Inherits EditFormData
        Private _HEADERCONTENTKEY As String
        Private _TITLE As String
        Private _DATEENTERED As Date?
        Private _MEDIAURL As String
        Private _AUTHORID As Guid?
        Private _MEDIALINKTYPECODEID As Guid?
        Public Sub New()
            ' Starts with a Nothing record ID and every field Nothing; the cast selects the String
            ' overload of the base constructor.
            MyBase.New(CType(Nothing, String))
        End Sub
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            ' The request must not be Nothing because its RecordID is read first; a Nothing reply
            ' or item still keeps the record ID but leaves every field Nothing.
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
        Public Property MEDIAURL() As String
            Get
                Return _MEDIAURL
            End Get
            Set(value As String)
                _MEDIAURL = value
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
        Public Property MEDIALINKTYPECODEID() As Guid?
            Get
                Return _MEDIALINKTYPECODEID
            End Get
            Set(value As Guid?)
                _MEDIALINKTYPECODEID = value
            End Set
        End Property
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentInteractionMediaLinkEditForm.SpecId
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
            ' Each read starts from a reset local, so one field's text never carries into the
            ' next; a field missing from the item leaves its property as it was.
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
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEDIAURL", stringValue) Then
                Me.MEDIAURL = stringValue
            End If
            guidValue = Guid.Empty
            ' guidValue is a plain Guid, so a successful read always gives AUTHORID a value
            ' (HasValue True), even when that value is Guid.Empty.
            If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
                Me.AUTHORID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPECODEID", guidValue) Then
                Me.MEDIALINKTYPECODEID = guidValue
            End If
        End Sub
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem
            Dim value As Object = Nothing
            value = Me.TITLE
            result.SetValueIfNotNull("TITLE", value)
            ' Boxing a Date? or Guid? that has no value yields Nothing, so unset nullable fields
            ' reach SetValueIfNotNull the same way as unset strings.
            value = Me.DATEENTERED
            result.SetValueIfNotNull("DATEENTERED", value)
            value = Me.MEDIAURL
            result.SetValueIfNotNull("MEDIAURL", value)
            value = Me.AUTHORID
            result.SetValueIfNotNull("AUTHORID", value)
            value = Me.MEDIALINKTYPECODEID
            result.SetValueIfNotNull("MEDIALINKTYPECODEID", value)
            Return result
        End Function
        ''' <summary>
        ''' Lets the base class reload values into an existing instance; fields absent from the new
        ''' item keep their old values and are not cleared.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
