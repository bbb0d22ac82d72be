' Declares the client-side types for loading and saving a correspondence process edit form through
' the web service provider. The static form classes build a load request for their spec ID and
' hand it to DataFormServices.GetFormData, which returns a typed data object.
' CorrespondenceProcessEditFormData copies named fields out of a DataFormItem into typed
' properties in SetValues and builds a new DataFormItem from a subset of them for saving. A nested
' row type holds the DATALISTIDS collection, and a code table maps exclusion date type
' descriptions to enum values and back.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceProcess
	
    ''' <summary>
    ''' Entry point for the first form spec: it only has shared members and its constructor is
    ''' private, so callers use CreateLoadRequest and LoadData without creating an instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class CorrespondenceProcessEditForm
        
        ''' <summary>
        ''' Private so the class cannot be instantiated; every member is Shared.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Spec identifier shared by every load request this class builds and by the
        ''' DataFormInstanceID of the matching data class.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Read by CorrespondenceProcessEditFormData.DataFormInstanceID, so both load and save
        ''' refer to the same spec.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a request bound to this form's spec but without a record; callers must set
        ''' RecordID before loading, as the string overload of LoadData does.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Convenience path: builds the request, stamps the record ID onto it, then delegates to
        ''' the request overload so both entry points share one fetch.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CorrespondenceProcessEditFormData
            ' The request has to exist before RecordID can be assigned, so this step must come
            ' first.
            Dim request As DataFormLoadRequest = CorrespondenceProcessEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return CorrespondenceProcessEditForm.LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Use this overload when the caller needs to adjust the request beyond its record ID; the
        ''' reply is turned into a CorrespondenceProcessEditFormData by DataFormServices.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceProcessEditFormData
            Return DataFormServices.GetFormData(Of CorrespondenceProcessEditFormData)(provider, request)
        End Function
    End Class
    
    ''' <summary>
    ''' Typed view of one form record: properties mirror the field names in the DataFormItem, filled
    ''' by SetValues on load and read back by BuildDataFormItemForSave on save.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class CorrespondenceProcessEditFormData
        Inherits EditFormData
        
        Private _NAME As String
        
        Private _DESCRIPTION As String
        
        ''' <summary>
        ''' Flags and IDs are Nullable so a field that was not in the loaded item stays Nothing
        ''' instead of taking the type's default value.
        ''' </summary>
        Private _IDSETREGISTERID As System.Nullable(Of Guid)
        
        Private _LETTERFILECHANGED As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' File contents are held as raw bytes; SetValues also accepts them as a string and
        ''' converts them.
        ''' </summary>
        Private _LETTERFILE As Byte()
        
        Private _LETTERFILENAME As String
        
        Private _DISPLAYEDLETTERFILENAME As String
        
        Private _LABELFILECHANGED As System.Nullable(Of Boolean)
        
        Private _LABELFILE As Byte()
        
        Private _LABELFILENAME As String
        
        Private _DISPLAYEDLABELFILENAME As String
        
        Private _QUERYVIEWID As System.Nullable(Of Guid)
        
        Private _UPDATECONSTITUENTRECORD As System.Nullable(Of Boolean)
        
        Private _CORRESPONDENCECODEID As System.Nullable(Of Guid)
        
        Private _COMMENTS As String
        
        Private _CREATEOUTPUTIDSET As System.Nullable(Of Boolean)
        
        Private _OUTPUTIDSETNAME As String
        
        Private _OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)
        
        Private _CONSTITUENTRECORDTYPEID As System.Nullable(Of Guid)
        
        Private _CONSTITUENTID As System.Nullable(Of Guid)
        
        ''' <summary>
        ''' Public array field rather than a property; it stays Nothing until SetValues finds a
        ''' DATALISTIDS value with an Items collection.
        ''' </summary>
        Public DATALISTIDS() As CorrespondenceProcessEditFormData.DATALISTIDS_DATAITEM
        
        Private _QUERYID As System.Nullable(Of Guid)
        
        Private _QUERYTYPE As String
        
        ''' <summary>
        ''' Creates an empty object with no record ID, for building a new record before a save.
        ''' </summary>
        Public Sub New()
            MyBase.New(CStr(Nothing))
        End Sub
        
        ''' <summary>
        ''' Used on the load path: the record ID always comes from the request, so request must not
        ''' be Nothing, while the reply may be.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            ' A missing reply or an empty DataFormItem leaves every field at Nothing, yet the
            ' record ID is still kept.
            If ((reply IsNot Nothing)  _
                        AndAlso (reply.DataFormItem IsNot Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Builds the object straight from an item; passing Nothing yields an object with all
        ''' fields unset rather than an exception.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (dfi IsNot Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub
        
        ''' <summary>
        ''' The XML string is handed to the base class method rather than parsed here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property NAME As String
            Get
                Return _NAME
            End Get
            Set
                _NAME = value
            End Set
        End Property
        
        Public Property DESCRIPTION As String
            Get
                Return _DESCRIPTION
            End Get
            Set
                _DESCRIPTION = value
            End Set
        End Property
        
        Public Property IDSETREGISTERID As System.Nullable(Of Guid)
            Get
                Return _IDSETREGISTERID
            End Get
            Set
                _IDSETREGISTERID = value
            End Set
        End Property
        
        Public Property LETTERFILECHANGED As System.Nullable(Of Boolean)
            Get
                Return _LETTERFILECHANGED
            End Get
            Set
                _LETTERFILECHANGED = value
            End Set
        End Property
        
        Public Property LETTERFILE As Byte()
            Get
                Return _LETTERFILE
            End Get
            Set
                _LETTERFILE = value
            End Set
        End Property
        
        Public Property LETTERFILENAME As String
            Get
                Return _LETTERFILENAME
            End Get
            Set
                _LETTERFILENAME = value
            End Set
        End Property
        
        Public Property DISPLAYEDLETTERFILENAME As String
            Get
                Return _DISPLAYEDLETTERFILENAME
            End Get
            Set
                _DISPLAYEDLETTERFILENAME = value
            End Set
        End Property
        
        Public Property LABELFILECHANGED As System.Nullable(Of Boolean)
            Get
                Return _LABELFILECHANGED
            End Get
            Set
                _LABELFILECHANGED = value
            End Set
        End Property
        
        Public Property LABELFILE As Byte()
            Get
                Return _LABELFILE
            End Get
            Set
                _LABELFILE = value
            End Set
        End Property
        
        Public Property LABELFILENAME As String
            Get
                Return _LABELFILENAME
            End Get
            Set
                _LABELFILENAME = value
            End Set
        End Property
        
        Public Property DISPLAYEDLABELFILENAME As String
            Get
                Return _DISPLAYEDLABELFILENAME
            End Get
            Set
                _DISPLAYEDLABELFILENAME = value
            End Set
        End Property
        
        Public Property QUERYVIEWID As System.Nullable(Of Guid)
            Get
                Return _QUERYVIEWID
            End Get
            Set
                _QUERYVIEWID = value
            End Set
        End Property
        
        Public Property UPDATECONSTITUENTRECORD As System.Nullable(Of Boolean)
            Get
                Return _UPDATECONSTITUENTRECORD
            End Get
            Set
                _UPDATECONSTITUENTRECORD = value
            End Set
        End Property
        
        Public Property CORRESPONDENCECODEID As System.Nullable(Of Guid)
            Get
                Return _CORRESPONDENCECODEID
            End Get
            Set
                _CORRESPONDENCECODEID = value
            End Set
        End Property
        
        Public Property COMMENTS As String
            Get
                Return _COMMENTS
            End Get
            Set
                _COMMENTS = value
            End Set
        End Property
        
        Public Property CREATEOUTPUTIDSET As System.Nullable(Of Boolean)
            Get
                Return _CREATEOUTPUTIDSET
            End Get
            Set
                _CREATEOUTPUTIDSET = value
            End Set
        End Property
        
        Public Property OUTPUTIDSETNAME As String
            Get
                Return _OUTPUTIDSETNAME
            End Get
            Set
                _OUTPUTIDSETNAME = value
            End Set
        End Property
        
        Public Property OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)
            Get
                Return _OVERWRITEOUTPUTIDSET
            End Get
            Set
                _OVERWRITEOUTPUTIDSET = value
            End Set
        End Property
        
        Public Property CONSTITUENTRECORDTYPEID As System.Nullable(Of Guid)
            Get
                Return _CONSTITUENTRECORDTYPEID
            End Get
            Set
                _CONSTITUENTRECORDTYPEID = value
            End Set
        End Property
        
        Public Property CONSTITUENTID As System.Nullable(Of Guid)
            Get
                Return _CONSTITUENTID
            End Get
            Set
                _CONSTITUENTID = value
            End Set
        End Property
        
        Public Property QUERYID As System.Nullable(Of Guid)
            Get
                Return _QUERYID
            End Get
            Set
                _QUERYID = value
            End Set
        End Property
        
        Public Property QUERYTYPE As String
            Get
                Return _QUERYTYPE
            End Get
            Set
                _QUERYTYPE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ties this data object to CorrespondenceProcessEditForm's shared spec ID, so a save goes
        ''' to the same form the load came from.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return CorrespondenceProcessEditForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' The base class's save entry point; it delegates to BuildDataFormItemForSave, so only the
        ''' fields written there reach the service.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function
        
        ''' <summary>
        ''' Copies each named field from the item into its property, in a fixed order. A property is
        ''' assigned only when the lookup succeeds, so fields missing from the item keep their
        ''' current value. dfi must not be Nothing, because it is dereferenced on the first lookup.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim v As Object = Nothing
            Dim vref As DataFormFieldValue = Nothing
            
            Dim str As String = Nothing
            ' The shared string buffer is cleared before every lookup, so a failed lookup cannot
            ' hand on the previous field's text.
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("NAME", str) Then
                Me.NAME = str
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) Then
                Me.DESCRIPTION = str
            End If
            
            ' One Guid buffer serves every ID field; it is reset before each later lookup for the
            ' same reason as the string buffer.
            Dim g As Guid = Guid.Empty
            
            If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", g) Then
                Me.IDSETREGISTERID = g
            End If
            
            ' Shared Boolean buffer for the flag fields, reset to False before each of their
            ' lookups.
            Dim b As Boolean = False
            
            If dfi.TryGetValueForPropertyAssignment("LETTERFILECHANGED", b) Then
                Me.LETTERFILECHANGED = b
            End If
            
            ' Binary fields use TryGetValue instead of the typed helper because the value can
            ' arrive in more than one shape.
            v = Nothing  'reset
            vref = Nothing  'reset
            ' A missing field, a Nothing field value, or a value of Nothing or DBNull all leave
            ' LETTERFILE unchanged.
            If dfi.TryGetValue("LETTERFILE", vref)  _
                        AndAlso (vref IsNot Nothing) Then
                v = vref.Value
                If ((v IsNot Nothing)  _
                            AndAlso (v IsNot System.DBNull.Value)) Then
                    ' A string payload is converted through DataListUtility; any other non-null
                    ' value is cast straight to a byte array.
                    If (TypeOf (v) Is String) Then
                        Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(CType(v,String))
                    Else
                        ' A value that is neither a string nor a byte array makes this cast throw
                        ' InvalidCastException.
                        Me.LETTERFILE = CType(v,Byte())
                    End If
                End If
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", str) Then
                Me.LETTERFILENAME = str
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("DISPLAYEDLETTERFILENAME", str) Then
                Me.DISPLAYEDLETTERFILENAME = str
            End If
            
            b = False
            
            If dfi.TryGetValueForPropertyAssignment("LABELFILECHANGED", b) Then
                Me.LABELFILECHANGED = b
            End If
            
            v = Nothing  'reset
            vref = Nothing  'reset
            ' Same rules as LETTERFILE: either a string converted to bytes or a byte array, with
            ' Nothing and DBNull skipped.
            If dfi.TryGetValue("LABELFILE", vref)  _
                        AndAlso (vref IsNot Nothing) Then
                v = vref.Value
                If ((v IsNot Nothing)  _
                            AndAlso (v IsNot System.DBNull.Value)) Then
                    If (TypeOf (v) Is String) Then
                        Me.LABELFILE = DataListUtility.DataListStringValueToByteArray(CType(v,String))
                    Else
                        Me.LABELFILE = CType(v,Byte())
                    End If
                End If
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", str) Then
                Me.LABELFILENAME = str
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("DISPLAYEDLABELFILENAME", str) Then
                Me.DISPLAYEDLABELFILENAME = str
            End If
            
            g = Guid.Empty
            
            If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", g) Then
                Me.QUERYVIEWID = g
            End If
            
            b = False
            
            If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", b) Then
                Me.UPDATECONSTITUENTRECORD = b
            End If
            
            g = Guid.Empty
            
            If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", g) Then
                Me.CORRESPONDENCECODEID = g
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", str) Then
                Me.COMMENTS = str
            End If
            
            b = False
            
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", b) Then
                Me.CREATEOUTPUTIDSET = b
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", str) Then
                Me.OUTPUTIDSETNAME = str
            End If
            
            b = False
            
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", b) Then
                Me.OVERWRITEOUTPUTIDSET = b
            End If
            
            g = Guid.Empty
            
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", g) Then
                Me.CONSTITUENTRECORDTYPEID = g
            End If
            
            g = Guid.Empty
            
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", g) Then
                Me.CONSTITUENTID = g
            End If
            
            v = Nothing  'reset
            vref = Nothing  'reset
            ' The collection field holds rows; each row is itself a DataFormItem carrying QUERYID
            ' and DATALISTID.
            If dfi.TryGetValue("DATALISTIDS", vref)  _
                        AndAlso (vref IsNot Nothing) Then
                v = vref.Value
                If ((v IsNot Nothing)  _
                            AndAlso (v IsNot System.DBNull.Value)) Then
                    ' Late-bound access to the field value's Items; when Items is Nothing,
                    ' DATALISTIDS is left as it was.
                    v = v.Items
                    If (v IsNot Nothing) Then
                        Dim list As List(Of CorrespondenceProcessEditFormData.DATALISTIDS_DATAITEM) = New List(Of CorrespondenceProcessEditFormData.DATALISTIDS_DATAITEM)()
                        Dim item As CorrespondenceProcessEditFormData.DATALISTIDS_DATAITEM
                        Dim i As DataFormItem
                        ' Every element is cast to DataFormItem by the loop variable and becomes
                        ' one row, in source order; two incoming rows give an array of length 2,
                        ' and an empty Items gives an empty array rather than Nothing.
                        For Each i In CType(v,System.Collections.IEnumerable)
                            item = New CorrespondenceProcessEditFormData.DATALISTIDS_DATAITEM()
                            item.SetValues(i)
                            list.Add(item)
                        Next
                        ' The rows are collected in a List and then copied into an array, because
                        ' DATALISTIDS is exposed as an array.
                        v = list.ToArray
                        Me.DATALISTIDS = CType(v,CorrespondenceProcessEditFormData.DATALISTIDS_DATAITEM())
                    End If
                End If
            End If
            
            g = Guid.Empty
            
            If dfi.TryGetValueForPropertyAssignment("QUERYID", g) Then
                Me.QUERYID = g
            End If
            
            str = Nothing 'reset
            If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", str) Then
                Me.QUERYTYPE = str
            End If
            
        End Sub
        
        ''' <summary>
        ''' Builds a new item for saving from NAME through OVERWRITEOUTPUTIDSET only.
        ''' CONSTITUENTRECORDTYPEID, CONSTITUENTID, DATALISTIDS, QUERYID and QUERYTYPE are read in
        ''' SetValues but are not written here.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            
            ' Each property is boxed into this Object before it is handed over, so Nullable values
            ' with no value arrive as Nothing rather than as False or a default Guid.
            Dim v As Object = Nothing
            
            v = Me.NAME
            dfi.SetValueIfNotNull("NAME", v)
            
            v = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", v)
            
            v = Me.IDSETREGISTERID
            dfi.SetValueIfNotNull("IDSETREGISTERID", v)
            
            v = Me.LETTERFILECHANGED
            dfi.SetValueIfNotNull("LETTERFILECHANGED", v)
            
            ' The byte array goes into the item as it is; it is not converted back to a string.
            v = Me.LETTERFILE
            dfi.SetValueIfNotNull("LETTERFILE", v)
            
            v = Me.LETTERFILENAME
            dfi.SetValueIfNotNull("LETTERFILENAME", v)
            
            v = Me.DISPLAYEDLETTERFILENAME
            dfi.SetValueIfNotNull("DISPLAYEDLETTERFILENAME", v)
            
            v = Me.LABELFILECHANGED
            dfi.SetValueIfNotNull("LABELFILECHANGED", v)
            
            v = Me.LABELFILE
            dfi.SetValueIfNotNull("LABELFILE", v)
            
            v = Me.LABELFILENAME
            dfi.SetValueIfNotNull("LABELFILENAME", v)
            
            v = Me.DISPLAYEDLABELFILENAME
            dfi.SetValueIfNotNull("DISPLAYEDLABELFILENAME", v)
            
            v = Me.QUERYVIEWID
            dfi.SetValueIfNotNull("QUERYVIEWID", v)
            
            v = Me.UPDATECONSTITUENTRECORD
            dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", v)
            
            v = Me.CORRESPONDENCECODEID
            dfi.SetValueIfNotNull("CORRESPONDENCECODEID", v)
            
            v = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", v)
            
            v = Me.CREATEOUTPUTIDSET
            dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", v)
            
            v = Me.OUTPUTIDSETNAME
            dfi.SetValueIfNotNull("OUTPUTIDSETNAME", v)
            
            v = Me.OVERWRITEOUTPUTIDSET
            dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", v)
            
            ' Field order here matches the order in SetValues, which makes it easier to compare
            ' the two when adding a field.
            Return dfi
            
        End Function
        
        ''' <summary>
        ''' Hook called by the base class; unlike the constructors it does not check for Nothing, so
        ''' a null item fails inside SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' Row type for DATALISTIDS, pairing a query ID with a data list ID; rows are built only
        ''' through SetValues during a load.
        ''' </summary>
        Public NotInheritable Class DATALISTIDS_DATAITEM
            
            Private _QUERYID As System.Nullable(Of Guid)
            
            Private _DATALISTID As System.Nullable(Of Guid)
            
            Public Property QUERYID As System.Nullable(Of Guid)
                Get
                    Return _QUERYID
                End Get
                Set
                    _QUERYID = value
                End Set
            End Property
            
            Public Property DATALISTID As System.Nullable(Of Guid)
                Get
                    Return _DATALISTID
                End Get
                Set
                    _DATALISTID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Reads the two IDs with one Guid buffer that is reset between them; an ID missing
            ''' from the row stays Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim v As Object = Nothing
                Dim vref As DataFormFieldValue = Nothing
                
                Dim g As Guid = Guid.Empty
                
                If dfi.TryGetValueForPropertyAssignment("QUERYID", g) Then
                    Me.QUERYID = g
                End If
                
                g = Guid.Empty
                
                If dfi.TryGetValueForPropertyAssignment("DATALISTID", g) Then
                    Me.DATALISTID = g
                End If
                
            End Sub
            
            ''' <summary>
            ''' Writes the row's two IDs into a new item, boxing each so that an unset ID is passed
            ''' as Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem()
                
                Dim v As Object = Nothing
                
                v = Me.QUERYID
                dfi.SetValueIfNotNull("QUERYID", v)
                
                v = Me.DATALISTID
                dfi.SetValueIfNotNull("DATALISTID", v)
                
                Return dfi
                
            End Function
        End Class
        
    End Class
    
    ''' <summary>
    ''' Lookup helpers for the exclusion date type code: they convert between the fixed description
    ''' strings and CorrespondenceProcessEditForm2Data's enum.
    ''' </summary>
    Public NotInheritable Class CorrespondenceProcessEditForm2Codes
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Returns the descriptions in display order; it builds a new array on each call, so
        ''' callers may change the result.
        ''' </summary>
        Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetList() As String()
            ' New String(1) sets an upper bound of 1, so the array holds exactly these two
            ' entries.
            Dim list() As String = New String(1) {"Today", "<Specific date>"}
            Return list
        End Function
        
        ''' <summary>
        ''' Matches the description against the two known strings with the = operator; "&lt;Specific
        ''' date&gt;" returns Specific_Date.
        ''' </summary>
        Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES
            Dim s As String = description
            If s = "Today" Then
                Return CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Today
            End If
            
            If s = "<Specific date>" Then
                Return CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
            End If
            
            ' Any other text, including Nothing (which VB compares as an empty string), raises
            ' ArgumentOutOfRangeException naming the parameter.
            Throw New System.ArgumentOutOfRangeException("description")
        End Function
        
        ''' <summary>
        ''' Inverse of EXCLUSIONDATETYPECODEVALUES_GetId: Specific_Date gives "&lt;Specific
        ''' date&gt;", and passing that string back to GetId returns Specific_Date.
        ''' </summary>
        Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetDescription(ByVal id As CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES) As String
            Select Case id
                Case CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Today
                    Return "Today"
                Case CorrespondenceProcessEditForm2Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
                    Return "<Specific date>"
                ' Unlike GetId, an unknown value does not throw here; it maps to an empty string.
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class
    
    ''' <summary>
    ''' Counterpart of CorrespondenceProcessEditForm for a second spec, with the same load flow but
    ''' returning CorrespondenceProcessEditForm2Data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class CorrespondenceProcessEditForm2
        
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Separate from the first form's _specId, so requests built here are bound to this spec
        ''' only.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Same order as the first form: create the request, set RecordID, then delegate to the
        ''' request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As CorrespondenceProcessEditForm2Data
            Dim request As DataFormLoadRequest = CorrespondenceProcessEditForm2.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return CorrespondenceProcessEditForm2.LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' DataFormServices builds the typed result from the reply for this request.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceProcessEditForm2Data
            Return DataFormServices.GetFormData(Of CorrespondenceProcessEditForm2Data)(provider, request)
        End Function
    End Class
    
End Namespace
