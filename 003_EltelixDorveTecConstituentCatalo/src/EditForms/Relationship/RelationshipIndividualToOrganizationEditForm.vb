' Pairs a static entry point for one relationship edit form between an individual and an
' organization with the data object that carries its values.
' RelationshipIndividualToOrganizationEditForm holds the form's spec ID and builds load requests.
' LoadData by record ID creates a request, stamps the ID on it and hands it to the request
' overload. That overload returns DataFormServices.GetFormData typed as
' RelationshipIndividualToOrganizationEditFormData. The data class fills its properties from a
' DataFormItem through SetValues and builds a save item through BuildDataFormItemForSave,
' reporting the shared spec ID as its DataFormInstanceID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Relationship

    ''' <summary>
    ''' Represents the dataform
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToOrganizationEditForm

        ''' <summary>
        ''' Shared by every load request and, through SpecId, by the data class's
        ''' DataFormInstanceID, so both sides name the same form.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Private constructor: the class is used only through its Shared members and cannot be
        ''' instantiated from outside.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Gets the specification ID of the dataform.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a request to load the dataform.
        ''' </summary>
        ''' <returns>A <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> configured to load the dataform.</returns>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            ' The request is tied to this form only by the spec ID; setting the record ID is left
            ' to the caller, as LoadData by record ID does.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads the specified dataform data.
        ''' </summary>
        ''' <param name="recordID">The record ID to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToOrganizationEditFormData
            ' The request gets the record ID before it reaches the general overload, so both
            ' overloads end in the same GetFormData call.
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.RecordID = recordID
            Return LoadData(provider, req)
        End Function

        ''' <summary>
        ''' Performs a general dataform load.
        ''' </summary>
        ''' <param name="request">The load request to execute.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToOrganizationEditFormData
            ' The result type is fixed to RelationshipIndividualToOrganizationEditFormData; a
            ' caller building its own request must set RecordID itself, since this overload does
            ' not.
            Return DataFormServices.GetFormData(Of RelationshipIndividualToOrganizationEditFormData)(provider, request)
        End Function


    End Class

    ''' <summary>
    ''' Represents the dataform  load/save/etc. data
    ''' </summary>
    ''' <seealso cref="RelationshipIndividualToOrganizationEditForm"/>
    ''' <seealso cref="RelationshipIndividualToOrganizationEditFormData"/>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToOrganizationEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Backing fields, all nullable or reference types, so every property reads as Nothing
        ''' until a load or a caller sets it.
        ''' </summary>
        Private _RELATIONSHIPCONSTITUENTID As Global.System.Nullable(Of Guid)
        Private _RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Guid)
        Private _RECIPROCALTYPECODEID As Global.System.Nullable(Of Guid)
        Private _RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Guid)
        Private _STARTDATE As Global.System.Nullable(Of Date)
        Private _ENDDATE As Global.System.Nullable(Of Date)
        Private _ISCONTACT As Global.System.Nullable(Of Boolean)
        Private _ISPRIMARYCONTACT As Global.System.Nullable(Of Boolean)
        Private _CONTACTTYPECODEID As Global.System.Nullable(Of Guid)
        Private _POSITION As String
        Private _CONSTITUENTNAME As String
        Private _RECIPROCALCONSTITUENTNAME As String
        Private _ISPRIMARYBUSINESS As Global.System.Nullable(Of Boolean)
        Private _ISMATCHINGGIFTRELATIONSHIP As Global.System.Nullable(Of Boolean)

        ''' <summary>
        ''' Creates a new instance of the data.
        ''' </summary>
        Public Sub New()
            ' Nothing is passed as the record ID, giving an instance with no record and every
            ' field unset.
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Reply constructor: request.RecordID is read unconditionally, so request must not be
        ''' Nothing; if the reply or its item is missing, the fields stay unset.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Creates a instance of the data with the specified item.
        ''' </summary>
        ''' <param name="dfi">The item representing the data.</param>
        Public Sub New(ByVal dfi As DataFormItem)
            ' Guards against Nothing because SetValues dereferences its argument immediately.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Creates a instance of the data with the specified item.
        ''' </summary>
        ''' <param name="dataFormItemXml">The item representing the data.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Hands the XML text to the inherited string overload of SetValuesFromDataFormItem;
            ' only the DataFormItem overload is overridden here.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        ''' <summary>
        ''' The two constituent IDs and the two names are populated on load but left out of
        ''' BuildDataFormItemForSave, so edits to them are not included in the save item.
        ''' </summary>
        Public Property RELATIONSHIPCONSTITUENTID() As Global.System.Nullable(Of Guid)
            Get
                Return _RELATIONSHIPCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RELATIONSHIPCONSTITUENTID = value
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTID() As Global.System.Nullable(Of Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RECIPROCALCONSTITUENTID = value
            End Set
        End Property
        Public Property RECIPROCALTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RECIPROCALTYPECODEID = value
            End Set
        End Property
        Public Property RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        Public Property STARTDATE() As Global.System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property
        Public Property ENDDATE() As Global.System.Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property
        Public Property ISCONTACT() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISCONTACT
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISCONTACT = value
            End Set
        End Property
        Public Property ISPRIMARYCONTACT() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISPRIMARYCONTACT
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISPRIMARYCONTACT = value
            End Set
        End Property
        Public Property CONTACTTYPECODEID() As Global.System.Nullable(Of Guid)
            Get
                Return _CONTACTTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _CONTACTTYPECODEID = value
            End Set
        End Property
        Public Property POSITION() As String
            Get
                Return _POSITION
            End Get
            Set(ByVal value As String)
                _POSITION = value
            End Set
        End Property
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTNAME() As String
            Get
                Return _RECIPROCALCONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _RECIPROCALCONSTITUENTNAME = value
            End Set
        End Property
        Public Property ISPRIMARYBUSINESS() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISPRIMARYBUSINESS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISPRIMARYBUSINESS = value
            End Set
        End Property
        Public Property ISMATCHINGGIFTRELATIONSHIP() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISMATCHINGGIFTRELATIONSHIP
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISMATCHINGGIFTRELATIONSHIP = value
            End Set
        End Property


        ''' <summary>
        ''' Returns the companion form's SpecId, keeping the data and form classes on one spec ID.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return RelationshipIndividualToOrganizationEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Save path; BuildDataFormItemForSave decides which properties are included.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Populate the data using the given item.
        ''' </summary>
        ''' <param name="dfi">The item to write values from.</param>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Scratch variables shared by all lookups; the Guid, Boolean and String ones are reset
            ' before each reuse so a prior key's result cannot carry into the next one.
            Dim boolValue As Boolean
            Dim dateValue As Global.System.Nullable(Of Date)
            Dim dffValue As DataFormFieldValue = Nothing
            Dim value As Object = Nothing
            Dim sValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty

            ' A property is assigned only when its lookup succeeds, so missing keys leave earlier
            ' values in place and repeated SetValues calls merge. Guid and Boolean keys land as
            ' set Nullables, never Nothing, because their scratch variables are not nullable.
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", guidValue) Then
                Me.RELATIONSHIPCONSTITUENTID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
                Me.RECIPROCALCONSTITUENTID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
                Me.RECIPROCALTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
                Me.RELATIONSHIPTYPECODEID = guidValue
            End If
            ' dateValue is nullable and is shared by both date keys without a reset, so a hit can
            ' store Nothing.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
                Me.STARTDATE = dateValue
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
                Me.ENDDATE = dateValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISCONTACT", boolValue) Then
                Me.ISCONTACT = boolValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", boolValue) Then
                Me.ISPRIMARYCONTACT = boolValue
            End If
            ' CONTACTTYPECODEID follows the same Guid pattern as the type codes above and is one
            ' of the keys written on save.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", guidValue) Then
                Me.CONTACTTYPECODEID = guidValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("POSITION", sValue) Then
                Me.POSITION = sValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sValue) Then
                Me.CONSTITUENTNAME = sValue
            End If
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", sValue) Then
                Me.RECIPROCALCONSTITUENTNAME = sValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", boolValue) Then
                Me.ISPRIMARYBUSINESS = boolValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", boolValue) Then
                Me.ISMATCHINGGIFTRELATIONSHIP = boolValue
            End If
        End Sub
        ''' <summary>
        ''' Creates a fresh item from 10 of the 14 properties: the two type codes, both dates, the
        ''' two contact flags, the contact type, POSITION, ISPRIMARYBUSINESS and
        ''' ISMATCHINGGIFTRELATIONSHIP. Each value is boxed first, so an unset Nullable is passed to
        ''' SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim value As Object = Nothing
            value = RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)
            value = RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)
            value = STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", value)
            value = ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", value)
            value = ISCONTACT
            dfi.SetValueIfNotNull("ISCONTACT", value)
            value = ISPRIMARYCONTACT
            dfi.SetValueIfNotNull("ISPRIMARYCONTACT", value)
            value = CONTACTTYPECODEID
            dfi.SetValueIfNotNull("CONTACTTYPECODEID", value)
            value = POSITION
            dfi.SetValueIfNotNull("POSITION", value)
            value = ISPRIMARYBUSINESS
            dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", value)
            value = ISMATCHINGGIFTRELATIONSHIP
            dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", value)
            Return dfi
        End Function

        ''' <summary>
        ''' Routes the base class's load entry to SetValues without a Nothing check, so callers must
        ''' pass an item.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Call SetValues(dataFormItem)
        End Sub
    End Class

End Namespace
