' Gives access to the name format field edit form. NameFormatFieldEditForm holds the form's fixed
' spec id and loads records for it, while NameFormatFieldEditFormData carries the single DISPLAY
' value. A load starts in CreateLoadRequest, which asks DataFormServices for a request bound to
' the spec id. LoadData then sets the record ID and hands the request to
' DataFormServices.GetFormData, which returns the typed data object. Saving runs the other way,
' from ToDataFormItem into a fresh DataFormItem.
#Region " Imports "

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.NameFormatField

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class NameFormatFieldEditForm

#Region " class definition "

    ' guid for this class's data form
    Private Shared ReadOnly _specId As Guid

    ' prevent instantiation
    Private Sub New()
        ' The constructor is private and every other member is Shared, so the class is never
        ' instantiated; MyBase.New runs the Object constructor.
        MyBase.New
    End Sub

    ' static constructor, for initialization actions
    Shared Sub New()

        ' this guid needs to be hard coded here for SOAP operations
        ' and then matched with the xml.spec value for REST operations
        _specId = New Guid("8f2800ac-e85d-1e7d-119b-74298bb06988")

    End Sub

#End Region

#Region " Create load request "

    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Dim result As DataFormLoadRequest
        ' The spec id set by the Shared constructor ties the request to this form.
        result = DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        Return result
    End Function

    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As System.String) As NameFormatFieldEditFormData
        Dim request As DataFormLoadRequest
        Dim result As NameFormatFieldEditFormData

        ' RecordID is set on the freshly created request before loading; the other overload
        ' accepts a request the caller has already prepared.
        request = CreateLoadRequest(provider)
        request.RecordID = recordID
        result = LoadData(provider, request)
        Return result
    End Function

    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As NameFormatFieldEditFormData
        ' The type argument decides which data class DataFormServices fills and returns.
        Return DataFormServices.GetFormData(Of NameFormatFieldEditFormData)(provider, request)
    End Function

#End Region

#Region " Properties "

    ''' <summary>
    ''' Returns the class level data form spec id.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

#End Region

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class NameFormatFieldEditFormData
        Inherits EditFormData

#Region " Properties "

    Public Property DISPLAY As System.String
        Get
            Return _DISPLAY
        End Get
        Set (value As String)
            _DISPLAY = Value
        End Set
    End Property
    Private _DISPLAY As System.String


#End Region

        ''' <summary>
        ''' Overrides the base class property to provide a mapping to the data form that this
        ''' object represents.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Links the data object to the form's spec id, the same Guid that load requests
                ' use.
                Return NameFormatFieldEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Overrides the base class method to create a <see cref="DataFormItem"/> object
        ''' for submit operations.
        ''' </summary>
        ''' <returns>A <see cref="DataFormItem"/> object.</returns>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Public Sub New()
            ' DirectCast gives Nothing the String type, so the base constructor's String overload
            ' is selected and the record ID is left unset.
            MyBase.New(DirectCast(Nothing, String))
        End Sub

        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            ' request is dereferenced before any check, so it must not be Nothing; a Nothing reply
            ' leaves DISPLAY unset.
            MyBase.New(request.RecordID)

            If (Not reply Is Nothing) Then
                If (Not reply.DataFormItem Is Nothing) Then
                    SetValues(reply.DataFormItem)
                End If
            End If
        End Sub

        Public Sub New(dfi As DataFormItem)
            If dfi Is Nothing = False Then
                SetValues(dfi)
            End If
        End Sub

        Public Sub New(dataFormItemXml As System.String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Friend Sub SetValues(dfi As DataFormItem)
            Dim val As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            Dim valD As DateTime?

            Dim valS As String = Nothing

            valS = Nothing
                ' DISPLAY is assigned only when the lookup succeeds, so a missing field keeps the
                ' current value.
                If dfi.TryGetValueForPropertyAssignment("DISPLAY", valS) Then
                    Me.DISPLAY = valS
                End If


        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem

            Dim val As Object = Nothing
            val = Me.DISPLAY
            ' DISPLAY is the only field written to the new item.
            dfi.SetValueIfNotNull("DISPLAY", val)

            Return dfi
        End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        ' Sends the base class's DataFormItem hook to the same SetValues that the constructors
        ' use.
        SetValues(dataFormItem)
    End Sub

#Region " Data Fields "

#End Region

    End Class
End Namespace
