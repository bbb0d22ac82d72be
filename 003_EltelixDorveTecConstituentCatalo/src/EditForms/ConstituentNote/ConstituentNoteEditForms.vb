' Gives typed access to three constituent note forms: two note edit forms and a note notification
' form. Each form class is a static holder of a spec ID, and its LoadData builds a load request
' for that spec, sets the record ID and asks DataFormServices.GetFormData for the matching data
' class. The two note data classes copy named fields from a DataFormItem into their properties in
' SetValues and write them back in BuildDataFormItemForSave; the second class adds an HTMLNOTE
' field. ConstituentNoteNotificationEditFormCodes translates between display strings and the
' APPLYTOCODEVALUES enum of the notification data class.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentNote
    
    ''' <summary>
    ''' Static helper for the first note edit form; the private constructor prevents instances, so
    ''' callers use only the Shared members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteEditForm
        
        ''' <summary>
        ''' Read through SpecId by CreateLoadRequest and by the data class's DataFormInstanceID, so
        ''' the load request and the saved data refer to the same form spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return ConstituentNoteEditForm._specId
            End Get
        End Property
        
        ''' <summary>
        ''' Creates a load request bound to this form's spec. LoadData then sets the record ID on
        ''' it.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentNoteEditForm._specId)
        End Function
        
        ''' <summary>
        ''' Builds the request, targets it at recordID and delegates to the request overload, so
        ''' both overloads end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentNoteEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Accepts a prepared request, so a caller can adjust it beyond the record ID before
        ''' loading. The result is typed as ConstituentNoteEditFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentNoteEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentNoteEditFormData)(provider, request)
        End Function
    End Class
    
    ''' <summary>
    ''' Data for the first note form; its Nullable fields stay without a value until a load supplies
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        
        Private _CONTEXTTYPE As System.Nullable(Of Integer)
        
        Private _TITLE As String
        
        Private _DATEENTERED As System.Nullable(Of System.DateTime)
        
        Private _AUTHORID As System.Nullable(Of System.Guid)
        
        Private _NOTETYPECODEID As System.Nullable(Of System.Guid)
        
        Private _TEXTNOTE As String
        
        ''' <summary>
        ''' A Nothing record ID marks data not yet tied to an existing record.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing,String))
        End Sub
        
        ''' <summary>
        ''' request must not be Nothing, since its RecordID is read first. A Nothing reply, or a
        ''' reply without an item, leaves every property unset.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((reply IsNot Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Tolerates Nothing by skipping SetValues, which does not check its argument.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (Not (dfi) Is Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub
        
        ''' <summary>
        ''' Resolves to a String overload of SetValuesFromDataFormItem rather than the DataFormItem
        ''' override in this class.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property CONTEXTTYPE() As System.Nullable(Of Integer)
            Get
                Return Me._CONTEXTTYPE
            End Get
            Set
                Me._CONTEXTTYPE = value
            End Set
        End Property
        
        Public Property TITLE() As String
            Get
                Return Me._TITLE
            End Get
            Set
                Me._TITLE = value
            End Set
        End Property
        
        Public Property DATEENTERED() As System.Nullable(Of System.DateTime)
            Get
                Return Me._DATEENTERED
            End Get
            Set
                Me._DATEENTERED = value
            End Set
        End Property
        
        Public Property AUTHORID() As System.Nullable(Of System.Guid)
            Get
                Return Me._AUTHORID
            End Get
            Set
                Me._AUTHORID = value
            End Set
        End Property
        
        Public Property NOTETYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._NOTETYPECODEID
            End Get
            Set
                Me._NOTETYPECODEID = value
            End Set
        End Property
        
        Public Property TEXTNOTE() As String
            Get
                Return Me._TEXTNOTE
            End Get
            Set
                Me._TEXTNOTE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Links the data back to ConstituentNoteEditForm's spec, the same ID used to build its
        ''' load request.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ConstituentNoteEditForm.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Fills the properties from dfi, which must not be Nothing. A property changes only when
        ''' its lookup succeeds, so a field missing from dfi keeps its current value.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim tValue As Object = Nothing
            Dim ffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tString As String = Nothing
            Dim tGuid As System.Guid = System.Guid.Empty
            Dim tByte As Byte = 0
            Dim tBool As Boolean = false
            Dim tDateTime As System.Nullable(Of System.DateTime)
            tValue = Nothing
            ffv = Nothing
            ' CONTEXTTYPE is read from the raw field value because it may come back either as a
            ' string or as a number. Nothing and DBNull leave the property unchanged.
            If dfi.TryGetValue("CONTEXTTYPE", ffv) Then
                If (Not (ffv) Is Nothing) Then
                    tValue = ffv.Value
                    If ((tValue IsNot Nothing)  _
                                AndAlso (Not (tValue) Is System.DBNull.Value)) Then
                        ' A string goes through DataListStringValueToInt. Anything else is cast to
                        ' Nullable(Of Integer), so a boxed Integer 4 gives 4.
                        If (TypeOf (tValue) Is String) Then
                            Me.CONTEXTTYPE = CType(Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(tValue,String)),System.Nullable(Of Integer))
                        Else
                            Me.CONTEXTTYPE = CType(tValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("TITLE", tString) Then
                Me.TITLE = CType(tString,String)
            End If
            ' tDateTime is not reset here because this is its only use; it starts as a Nullable
            ' with no value.
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", tDateTime) Then
                Me.DATEENTERED = tDateTime
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("AUTHORID", tGuid) Then
                Me.AUTHORID = tGuid
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", tGuid) Then
                Me.NOTETYPECODEID = tGuid
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", tString) Then
                Me.TEXTNOTE = CType(tString,String)
            End If
        End Sub
        
        ''' <summary>
        ''' Writes TITLE, DATEENTERED, AUTHORID, NOTETYPECODEID and TEXTNOTE into a new item under
        ''' the names SetValues reads. An unset Nullable boxes to Nothing in tValue.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tValue As Object = Nothing
            tValue = Me.TITLE
            retVal.SetValueIfNotNull("TITLE", tValue)
            tValue = Me.DATEENTERED
            retVal.SetValueIfNotNull("DATEENTERED", tValue)
            tValue = Me.AUTHORID
            retVal.SetValueIfNotNull("AUTHORID", tValue)
            tValue = Me.NOTETYPECODEID
            retVal.SetValueIfNotNull("NOTETYPECODEID", tValue)
            tValue = Me.TEXTNOTE
            retVal.SetValueIfNotNull("TEXTNOTE", tValue)
            Return retVal
        End Function
        
        ''' <summary>
        ''' Sends a parsed item into the same SetValues mapping the constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    
    ''' <summary>
    ''' Static helper for the second note form, following the same load pattern as
    ''' ConstituentNoteEditForm but with its own spec ID and data class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteEditForm2
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return ConstituentNoteEditForm2._specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentNoteEditForm2._specId)
        End Function
        
        ''' <summary>
        ''' Builds a request for this form's spec, sets recordID and delegates to the request
        ''' overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentNoteEditForm2Data
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Loads into ConstituentNoteEditForm2Data through GetFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentNoteEditForm2Data
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentNoteEditForm2Data)(provider, request)
        End Function
    End Class
    
    ''' <summary>
    ''' Same fields as ConstituentNoteEditFormData, plus HTMLNOTE.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteEditForm2Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        
        Private _CONTEXTTYPE As System.Nullable(Of Integer)
        
        Private _TITLE As String
        
        Private _DATEENTERED As System.Nullable(Of System.DateTime)
        
        Private _AUTHORID As System.Nullable(Of System.Guid)
        
        Private _NOTETYPECODEID As System.Nullable(Of System.Guid)
        
        Private _TEXTNOTE As String
        
        ''' <summary>
        ''' A reference-type field, so Nothing means no value has been loaded or set.
        ''' </summary>
        Private _HTMLNOTE As String
        
        Public Sub New()
            MyBase.New(CType(Nothing,String))
        End Sub
        
        ''' <summary>
        ''' As in the first data class, request supplies the record ID and must not be Nothing, and
        ''' a missing reply leaves the properties unset.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((reply IsNot Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (Not (dfi) Is Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub
        
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property CONTEXTTYPE() As System.Nullable(Of Integer)
            Get
                Return Me._CONTEXTTYPE
            End Get
            Set
                Me._CONTEXTTYPE = value
            End Set
        End Property
        
        Public Property TITLE() As String
            Get
                Return Me._TITLE
            End Get
            Set
                Me._TITLE = value
            End Set
        End Property
        
        Public Property DATEENTERED() As System.Nullable(Of System.DateTime)
            Get
                Return Me._DATEENTERED
            End Get
            Set
                Me._DATEENTERED = value
            End Set
        End Property
        
        Public Property AUTHORID() As System.Nullable(Of System.Guid)
            Get
                Return Me._AUTHORID
            End Get
            Set
                Me._AUTHORID = value
            End Set
        End Property
        
        Public Property NOTETYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._NOTETYPECODEID
            End Get
            Set
                Me._NOTETYPECODEID = value
            End Set
        End Property
        
        Public Property TEXTNOTE() As String
            Get
                Return Me._TEXTNOTE
            End Get
            Set
                Me._TEXTNOTE = value
            End Set
        End Property
        
        Public Property HTMLNOTE() As String
            Get
                Return Me._HTMLNOTE
            End Get
            Set
                Me._HTMLNOTE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns ConstituentNoteEditForm2's spec ID, so this data pairs with the second form
        ''' rather than the first.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ConstituentNoteEditForm2.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Uses the same mapping as the first note data class, with HTMLNOTE read last from the raw
        ''' field value.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim tValue As Object = Nothing
            Dim ffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tString As String = Nothing
            Dim tGuid As System.Guid = System.Guid.Empty
            Dim tByte As Byte = 0
            Dim tBool As Boolean = false
            Dim tDateTime As System.Nullable(Of System.DateTime)
            tValue = Nothing
            ffv = Nothing
            If dfi.TryGetValue("CONTEXTTYPE", ffv) Then
                If (Not (ffv) Is Nothing) Then
                    tValue = ffv.Value
                    If ((tValue IsNot Nothing)  _
                                AndAlso (Not (tValue) Is System.DBNull.Value)) Then
                        If (TypeOf (tValue) Is String) Then
                            Me.CONTEXTTYPE = CType(Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(tValue,String)),System.Nullable(Of Integer))
                        Else
                            Me.CONTEXTTYPE = CType(tValue,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("TITLE", tString) Then
                Me.TITLE = CType(tString,String)
            End If
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", tDateTime) Then
                Me.DATEENTERED = tDateTime
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("AUTHORID", tGuid) Then
                Me.AUTHORID = tGuid
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", tGuid) Then
                Me.NOTETYPECODEID = tGuid
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", tString) Then
                Me.TEXTNOTE = CType(tString,String)
            End If
            tValue = Nothing
            ffv = Nothing
            ' Nothing and DBNull leave HTMLNOTE unchanged; any other value is converted with CType
            ' to String.
            If dfi.TryGetValue("HTMLNOTE", ffv) Then
                If (Not (ffv) Is Nothing) Then
                    tValue = ffv.Value
                    If ((tValue IsNot Nothing)  _
                                AndAlso (Not (tValue) Is System.DBNull.Value)) Then
                        If (TypeOf (tValue) Is String) Then
                            Me.HTMLNOTE = CType(tValue,String)
                        Else
                            Me.HTMLNOTE = CType(tValue,String)
                        End If
                    End If
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Writes the same fields as the first note class plus HTMLNOTE, each under the name
        ''' SetValues reads back.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tValue As Object = Nothing
            tValue = Me.TITLE
            retVal.SetValueIfNotNull("TITLE", tValue)
            tValue = Me.DATEENTERED
            retVal.SetValueIfNotNull("DATEENTERED", tValue)
            tValue = Me.AUTHORID
            retVal.SetValueIfNotNull("AUTHORID", tValue)
            tValue = Me.NOTETYPECODEID
            retVal.SetValueIfNotNull("NOTETYPECODEID", tValue)
            tValue = Me.TEXTNOTE
            retVal.SetValueIfNotNull("TEXTNOTE", tValue)
            tValue = Me.HTMLNOTE
            retVal.SetValueIfNotNull("HTMLNOTE", tValue)
            Return retVal
        End Function
        
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    
    ''' <summary>
    ''' Maps the notification data class's APPLYTOCODEVALUES enum to and from its display strings;
    ''' the private constructor keeps the class static-only.
    ''' </summary>
    Public NotInheritable Class ConstituentNoteNotificationEditFormCodes
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' names(1) declares an upper bound of 1, so the array holds exactly two strings, the same
        ''' two the lookup functions below accept and return.
        ''' </summary>
        Public Shared Function APPLYTOCODEVALUES_GetList() As String()
            Dim names(1) As String
            names(0) = "All users"
            names(1) = "Selected users"
            Return names
        End Function
        
        ''' <summary>
        ''' Matches description against the exact strings from APPLYTOCODEVALUES_GetList, under the
        ''' project's Option Compare setting. For example, "Selected users" gives Selected_Users,
        ''' while Nothing, an empty string or any other text throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function APPLYTOCODEVALUES_GetId(ByVal description As String) As ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES
            Select Case description
                Case "All users"
                    Return ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES.All_Users
                Case "Selected users"
                    Return ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES.Selected_Users
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        ''' <summary>
        ''' Inverse of APPLYTOCODEVALUES_GetId for the two named members, so
        ''' GetDescription(GetId("All users")) returns "All users". An enum value outside them falls
        ''' through the Select and returns String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function APPLYTOCODEVALUES_GetDescription(ByVal id As ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES) As String
            Select Case id
                Case ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES.All_Users
                    Return "All users"
                Case ConstituentNoteNotificationEditFormData.APPLYTOCODEVALUES.Selected_Users
                    Return "Selected users"
            End Select
            Return System.String.Empty
        End Function
    End Class
    
    ''' <summary>
    ''' Static helper for the notification form, loading into
    ''' ConstituentNoteNotificationEditFormData under its own spec ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNoteNotificationEditForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return ConstituentNoteNotificationEditForm._specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentNoteNotificationEditForm._specId)
        End Function
        
        ''' <summary>
        ''' Builds a request for the notification spec, sets recordID and hands off to the request
        ''' overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentNoteNotificationEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Ends in a GetFormData call typed to ConstituentNoteNotificationEditFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentNoteNotificationEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentNoteNotificationEditFormData)(provider, request)
        End Function
    End Class
    
End Namespace
