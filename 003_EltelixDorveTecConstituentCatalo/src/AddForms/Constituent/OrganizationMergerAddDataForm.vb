Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent

    ''' <summary>
    ''' Holds only shared members for the organization merger add form. The private constructor
    ''' below means it is never instantiated.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class OrganizationMergerAddDataForm
        ''' <summary>
        ''' Assigned only in the shared constructor. Every load request built here and every
        ''' DataFormInstanceID of the data class use this ID, so it selects which form the service
        ''' loads.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The add data form's specification ID.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return OrganizationMergerAddDataForm._specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a load request for the data form.
        ''' </summary>
        ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider" /> that will be used to make web service calls to retrieve the data.</param>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, OrganizationMergerAddDataForm._specId)
        End Function

        ''' <summary>
        ''' Loads initial data into an <see cref="OrganizationMergerAddDataFormData" /> object using a new Request.
        ''' </summary>
        ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider" /> that will be used to make web service calls to retrieve the data.</param>
        ''' <param name="contextRecordId">The record ID to use to create a new ID for a Quick Add record.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As OrganizationMergerAddDataFormData
            ' The context record ID must be set on the request before it is sent, because the load
            ' travels only with the request.
            Dim request As ServiceProxy.DataFormLoadRequest = OrganizationMergerAddDataForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return OrganizationMergerAddDataForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads initial data into an <see cref="OrganizationMergerAddDataFormData" /> object using an existing Request.
        ''' </summary>
        ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider" /> that will be used to make web service calls to retrieve the data.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest" /> contains details about how the Data Form is to be loaded like Context Record ID.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OrganizationMergerAddDataFormData
            Return DataFormServices.GetFormData(Of OrganizationMergerAddDataFormData)(provider, request)
        End Function

        Shared Sub New()
            ' A shared constructor runs before any shared member is first used, so SpecId and
            ' CreateLoadRequest never read this field before it is set. Changing the literal
            ' points every request at a different form.
            OrganizationMergerAddDataForm._specId = New Guid("{7cd5851b-a0d7-41ee-92dc-a8b84d8a8cd9}")
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class OrganizationMergerAddDataFormData
        Inherits AddFormData

        ''' <summary>
        ''' PRIMARYORGNAME and PRIMARYHASPARENTANDCHILDREN are filled on load but
        ''' BuildDataFormItemForSave never writes them, so changing them has no effect on what is
        ''' saved.
        ''' </summary>
        Private _PRIMARYORGNAME As String

        Private _PRIMARYHASPARENTANDCHILDREN As System.Nullable(Of Boolean)

        Private _SECONDARYORGID As System.Nullable(Of Guid)

        Private _CREATENEWORG As System.Nullable(Of Boolean)

        Private _NEWORGNAME As String

        ''' <summary>
        ''' This is the only field with a non-null default. A new instance passes False for
        ''' MOVECHILDREN on save unless the caller sets it to Nothing.
        ''' </summary>
        Private _MOVECHILDREN As System.Nullable(Of Boolean) = False

        Private _MERGERDATE As System.Nullable(Of Date)

        Private _INACTIVEREASON As System.Nullable(Of Guid)

        Private _INACTIVEDETAIL As String

        ''' <summary>
        ''' Used by non-generic methods to initialize a <see cref="OrganizationMergerAddDataFormData" /> object and fill all fields with their default values.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            ' A null reply, or one without a DataFormItem, leaves every field at its default:
            ' MOVECHILDREN False and the rest Nothing.
            If ((reply Is Nothing) _
                        OrElse (reply.DataFormItem Is Nothing)) Then
            Else
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <param name="dfi">A <see cref="DataFormItem" /> object containing values for the <see cref="OrganizationMergerAddDataFormData" /> object.</param>
        Public Sub New(ByVal dfi As DataFormItem)
            Me.SetValues(dfi)
        End Sub

        ''' <param name="dataFormItemXml">A XML representation of a DataFormItem.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' A <see cref="String" /> representing a value for the Primary Org Name field.
        ''' </summary>
        Public Property PRIMARYORGNAME() As String
            Get
                Return Me._PRIMARYORGNAME
            End Get
            Set
                Me._PRIMARYORGNAME = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="Nullable(Of Boolean)" /> representing a value for the Primary Has Parent and Children field.
        ''' </summary>
        Public Property PRIMARYHASPARENTANDCHILDREN() As System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYHASPARENTANDCHILDREN
            End Get
            Set
                Me._PRIMARYHASPARENTANDCHILDREN = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="Nullable(Of Guid)" /> representing a value for the Secondary Org Name field.
        ''' </summary>
        Public Property SECONDARYORGID() As System.Nullable(Of Guid)
            Get
                Return Me._SECONDARYORGID
            End Get
            Set
                Me._SECONDARYORGID = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="Nullable(Of Boolean)" /> representing a value for the Create a New Org field.
        ''' </summary>
        Public Property CREATENEWORG() As System.Nullable(Of Boolean)
            Get
                Return Me._CREATENEWORG
            End Get
            Set
                Me._CREATENEWORG = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="String" /> representing a value for the New Org Name field.
        ''' </summary>
        Public Property NEWORGNAME() As String
            Get
                Return Me._NEWORGNAME
            End Get
            Set
                Me._NEWORGNAME = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="Nullable(Of Boolean)" /> representing a value for the Move Children? field.
        ''' </summary>
        Public Property MOVECHILDREN() As System.Nullable(Of Boolean)
            Get
                Return Me._MOVECHILDREN
            End Get
            Set
                Me._MOVECHILDREN = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="Nullable(Of Date)" /> representing a value for the Merger Date field.
        ''' </summary>
        Public Property MERGERDATE() As System.Nullable(Of Date)
            Get
                Return Me._MERGERDATE
            End Get
            Set
                Me._MERGERDATE = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="Nullable(Of Guid)" /> representing a value for the Inactive Reason field.
        ''' </summary>
        Public Property INACTIVEREASON() As System.Nullable(Of Guid)
            Get
                Return Me._INACTIVEREASON
            End Get
            Set
                Me._INACTIVEREASON = value
            End Set
        End Property

        ''' <summary>
        ''' A <see cref="String" /> representing a value for the Inactive Detail field.
        ''' </summary>
        Public Property INACTIVEDETAIL() As String
            Get
                Return Me._INACTIVEDETAIL
            End Get
            Set
                Me._INACTIVEDETAIL = value
            End Set
        End Property

        ''' <summary>
        ''' The data form instance's ID.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Returns the spec ID, so every instance reports the same ID whatever its field
                ' values.
                Return OrganizationMergerAddDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Returns a <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem" /> object for saving.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' A null item returns without touching any field.
            If (dfi Is Nothing) Then
                Exit Sub
            End If

            Dim value As Object = Nothing
            Dim dffv As DataFormFieldValue
            dffv = Nothing

            Dim reference As String
            reference = Nothing
            reference = Nothing
            ' Each field is assigned only when the lookup returns True. Fields absent from dfi
            ' keep their current values, so calling SetValues on a filled object merges rather
            ' than resets.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYORGNAME", reference) = True Then
                Me.PRIMARYORGNAME = reference
            End If

            Dim reference2 As Boolean
            reference2 = False
            ' The Boolean and Guid locals are not nullable. A successful lookup therefore always
            ' leaves the property with a value and never sets it back to Nothing.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYHASPARENTANDCHILDREN", reference2) = True Then
                Me.PRIMARYHASPARENTANDCHILDREN = reference2
            End If

            Dim reference3 As Guid
            reference3 = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SECONDARYORGID", reference3) = True Then
                Me.SECONDARYORGID = reference3
            End If

            Dim reference6 As Boolean
            reference6 = False
            If dfi.TryGetValueForPropertyAssignment("CREATENEWORG", reference6) = True Then
                Me.CREATENEWORG = reference6
            End If

            Dim reference8 As String
            reference8 = Nothing
            reference8 = Nothing
            If dfi.TryGetValueForPropertyAssignment("NEWORGNAME", reference8) = True Then
                Me.NEWORGNAME = reference8
            End If

            Dim reference15 As Boolean
            reference15 = False
            If dfi.TryGetValueForPropertyAssignment("MOVECHILDREN", reference15) = True Then
                Me.MOVECHILDREN = reference15
            End If

            ' Unlike the other locals, this one is nullable and starts as Nothing. A successful
            ' lookup can therefore clear MERGERDATE.
            Dim reference17 As Date?
            If dfi.TryGetValueForPropertyAssignment("MERGERDATE", reference17) = True Then
                Me.MERGERDATE = reference17
            End If

            Dim reference22 As Guid
            reference22 = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INACTIVEREASON", reference22) = True Then
                Me.INACTIVEREASON = reference22
            End If

            Dim reference25 As String
            reference25 = Nothing
            reference25 = Nothing
            If dfi.TryGetValueForPropertyAssignment("INACTIVEDETAIL", reference25) = True Then
                Me.INACTIVEDETAIL = reference25
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            ' Only the seven editable fields from SECONDARYORGID onward are written into the item
            ' sent for saving.
            Dim dfi As DataFormItem = New DataFormItem
            Dim value As Object = Nothing
            ' Assigning a Nullable to Object boxes it, and a Nullable with no value boxes to
            ' Nothing. For example, an unset SECONDARYORGID reaches SetValueIfNotNull as Nothing
            ' rather than as an empty Guid.
            value = Me.SECONDARYORGID
            dfi.SetValueIfNotNull("SECONDARYORGID", value)
            value = Me.CREATENEWORG
            dfi.SetValueIfNotNull("CREATENEWORG", value)
            value = Me.NEWORGNAME
            dfi.SetValueIfNotNull("NEWORGNAME", value)
            value = Me.MOVECHILDREN
            dfi.SetValueIfNotNull("MOVECHILDREN", value)
            value = Me.MERGERDATE
            dfi.SetValueIfNotNull("MERGERDATE", value)
            value = Me.INACTIVEREASON
            dfi.SetValueIfNotNull("INACTIVEREASON", value)
            value = Me.INACTIVEDETAIL
            dfi.SetValueIfNotNull("INACTIVEDETAIL", value)
            Return dfi
        End Function

        ''' <summary>
        ''' This override sends loading by DataFormItem through the base class into the same
        ''' SetValues used by the constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
