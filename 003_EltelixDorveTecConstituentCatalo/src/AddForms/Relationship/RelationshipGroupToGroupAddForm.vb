' Defines the add form for a group-to-group relationship as two cooperating classes: a static
' entry point that builds and sends load requests, and a data class that holds the form's field
' values. A caller gets a DataFormLoadRequest from CreateLoadRequest or LoadData, and
' DataFormServices.GetFormData returns a populated data object. The caller then edits its
' properties, and ToDataFormItem packs them back into a DataFormItem for saving. Both classes
' share one identifier, because the data object reports the entry point's SpecId as its
' DataFormInstanceID. Loading and saving go through SetValues and BuildDataFormItemForSave, which
' match fields by string keys spelled like the property names.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Namespace AddForms.Relationship

    ''' <summary>
    ''' The class is used only through its shared members and cannot be instantiated. The string
    ''' overload of LoadData builds its request through CreateLoadRequest, then hands it to the
    ''' request overload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipGroupToGroupAddForm

        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Private so that no instance can be created and the class is reached only through its
        ''' shared members.
        ''' </summary>
        Private Sub New()
            'empty
        End Sub

        ''' <summary>
        ''' Exposed so the data class can report the same id as its DataFormInstanceID.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a load request tied to this form's spec id. Callers can adjust it, for example
        ''' its context record, before passing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Convenience path: it builds a fresh request, sets the record the form opens against, and
        ''' then loads through the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As RelationshipGroupToGroupAddFormData
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            req.ContextRecordID = contextRecordId
            Return LoadData(provider, req)
        End Function

        ''' <summary>
        ''' Sends the request and returns the typed data object that DataFormServices.GetFormData
        ''' builds from the reply.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipGroupToGroupAddFormData
            Return DataFormServices.GetFormData(Of RelationshipGroupToGroupAddFormData)(provider, request)
        End Function

    End Class

    ''' <summary>
    ''' Holds one form's field values between load and save. Each field starts at the default shown
    ''' below and changes only when a loaded item carries its key or a caller sets the property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipGroupToGroupAddFormData
        Inherits AddFormData

        Private _CONSTITUENTNAME As String
        Private _RECIPROCALCONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
        Private _RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _STARTDATE As Global.System.Nullable(Of Global.System.DateTime)
        Private _ENDDATE As Global.System.Nullable(Of Global.System.DateTime)
        Private _COMMENTS As String
        Private _CONSTITUENTTYPE As Global.System.Nullable(Of Integer)
        ''' <summary>
        ''' Soft-credit flags start as False and match factors start at 100. These defaults persist
        ''' when a loaded item lacks the key.
        ''' </summary>
        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean) = CType(False, Global.System.Boolean)
        Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = CType(100, Decimal)
        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean) = CType(False, Global.System.Boolean)
        Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = CType(100, Decimal)
        Private _PRIMARYRECOGNITIONTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _RECIPROCALRECOGNITIONTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _PRIMARYISCONSTITUENT As Global.System.Nullable(Of Boolean)
        Private _RECIPROCALCONSTITUENTTYPE As Global.System.Nullable(Of Integer)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Built from a service reply. The request argument is not used, and a missing reply or
        ''' missing DataFormItem leaves every field at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New()
            If (Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Fills the fields directly from an item. SetValues returns early on Nothing, so a null
        ''' item yields the defaults.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Passes the raw item XML to the SetValuesFromDataFormItem overload that takes a string.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property CONSTITUENTNAME() As String
            Get
                Return Me._CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                Me._CONSTITUENTNAME = value
            End Set
        End Property

        Public Property RECIPROCALCONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RECIPROCALCONSTITUENTID = value
            End Set
        End Property

        Public Property RECIPROCALTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RECIPROCALTYPECODEID = value
            End Set
        End Property

        Public Property RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RELATIONSHIPTYPECODEID = value
            End Set
        End Property

        Public Property STARTDATE() As Global.System.Nullable(Of Global.System.DateTime)
            Get
                Return Me._STARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As Global.System.Nullable(Of Global.System.DateTime)
            Get
                Return Me._ENDDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
                Me._ENDDATE = value
            End Set
        End Property

        Public Property COMMENTS() As String
            Get
                Return Me._COMMENTS
            End Get
            Set(ByVal value As String)
                Me._COMMENTS = value
            End Set
        End Property

        Public Property CONSTITUENTTYPE() As Global.System.Nullable(Of Integer)
            Get
                Return Me._CONSTITUENTTYPE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._CONSTITUENTTYPE = value
            End Set
        End Property

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return Me._PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                Me._PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        Public Property PRIMARYRECOGNITIONTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property RECIPROCALRECOGNITIONTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                Me._RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYISCONSTITUENT() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYISCONSTITUENT
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                Me._PRIMARYISCONSTITUENT = value
            End Set
        End Property

        Public Property RECIPROCALCONSTITUENTTYPE() As Global.System.Nullable(Of Integer)
            Get
                Return Me._RECIPROCALCONSTITUENTTYPE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Integer))
                Me._RECIPROCALCONSTITUENTTYPE = value
            End Set
        End Property

#Region "FormData Members"

    ''' <summary>
    ''' Ties the data back to the form class, so the data object and RelationshipGroupToGroupAddForm
    ''' report the same identifier.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return RelationshipGroupToGroupAddForm.SpecId
      End Get
    End Property

        ''' <summary>
        ''' Save entry point. It builds a new item on each call, so edits made after a call require
        ''' another call.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Copies each known key from the item into the matching property. A property changes only
        ''' when its key is found, so a partial item is laid over the current values rather than
        ''' clearing them.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then Return
            Dim propertyValue = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim propVal As String = Nothing
            Dim propDate As Global.System.Nullable(Of Global.System.DateTime) = Nothing
            Dim propGuid As System.Guid = Nothing
            ' Reset before each string lookup so that a found value starts from Nothing and not
            ' from an earlier field.
            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", propVal) Then
                Me.CONSTITUENTNAME = propVal
            End If
            ' Reset before each lookup so one field's found value cannot carry into the next. The
            ' receiver is a plain Guid, so a found key always stores a Nullable that has a value,
            ' never an empty one.
            propGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", propGuid) Then
                Me.RECIPROCALCONSTITUENTID = propGuid
            End If
            propGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", propGuid) Then
                Me.RECIPROCALTYPECODEID = propGuid
            End If
            propGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", propGuid) Then
                Me.RELATIONSHIPTYPECODEID = propGuid
            End If
            ' propDate is nullable, so a found key can store an empty date into STARTDATE or
            ' ENDDATE.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", propDate) Then
                Me.STARTDATE = propDate
            End If

            If dfi.TryGetValueForPropertyAssignment("ENDDATE", propDate) Then
                Me.ENDDATE = propDate
            End If

            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", propVal) Then
                Me.COMMENTS = propVal
            End If
            propertyValue = Nothing
            dffv = Nothing
            ' Integer fields can arrive as text or as a typed value, so they are read raw. Nothing
            ' or DBNull leaves the property unchanged, and a String goes through
            ' DataListUtility.DataListStringValueToInt. Anything else is cast, so a boxed Int32 of
            ' 2 gives CONSTITUENTTYPE = 2.
            If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
                If (dffv IsNot Nothing) Then
                    propertyValue = dffv.Value
                    If (propertyValue IsNot Nothing) AndAlso (propertyValue IsNot Global.System.DBNull.Value) Then
                        If TypeOf propertyValue Is String Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(propertyValue))
                        Else
                            Me.CONSTITUENTTYPE = CType(propertyValue, Global.System.Nullable(Of Global.System.Int32))
                        End If
                    End If
                End If
            End If
            ' The receiver is a plain Boolean, so a found flag is stored as True or False, never
            ' as an empty Nullable.
            Dim propBool As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", propBool) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = propBool
            End If
            propertyValue = Nothing
            dffv = Nothing
            ' Same raw read as CONSTITUENTTYPE, but for Decimal. Text goes through
            ' DataListStringValueToDec and a typed value is cast. A missing key, Nothing or DBNull
            ' keeps the current value, which is 100 on a new object.
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
                If (dffv IsNot Nothing) Then
                    propertyValue = dffv.Value
                    If (propertyValue IsNot Nothing) AndAlso (propertyValue IsNot Global.System.DBNull.Value) Then
                        If TypeOf propertyValue Is String Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(propertyValue))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(propertyValue, Global.System.Decimal)
                        End If
                    End If
                End If
            End If
            propBool = False
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", propBool) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = propBool
            End If
            propertyValue = Nothing
            dffv = Nothing
            ' Same handling as PRIMARYSOFTCREDITMATCHFACTOR, so an absent or DBNull value keeps
            ' the current factor.
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
                If (dffv IsNot Nothing) Then
                    propertyValue = dffv.Value
                    If (propertyValue IsNot Nothing) AndAlso (propertyValue IsNot Global.System.DBNull.Value) Then
                        If TypeOf propertyValue Is String Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(propertyValue))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(propertyValue, Global.System.Decimal)
                        End If
                    End If
                End If
            End If
            propGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", propGuid) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = propGuid
            End If
            propGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", propGuid) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = propGuid
            End If
            ' Reset to False before this lookup, like the other Boolean fields.
            propBool = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", propBool) Then
                Me.PRIMARYISCONSTITUENT = propBool
            End If
            propertyValue = Nothing
            dffv = Nothing
            ' Same text-or-typed handling as CONSTITUENTTYPE.
            If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv) Then
                If (dffv IsNot Nothing) Then
                    propertyValue = dffv.Value
                    If (propertyValue IsNot Nothing) AndAlso (propertyValue IsNot Global.System.DBNull.Value) Then
                        If TypeOf propertyValue Is String Then
                            Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(propertyValue))
                        Else
                            Me.RECIPROCALCONSTITUENTTYPE = CType(propertyValue, Global.System.Nullable(Of Global.System.Int32))
                        End If
                    End If
                End If
            End If
            Return
        End Sub

        ''' <summary>
        ''' Packs the editable fields into a new item for saving. CONSTITUENTNAME, CONSTITUENTTYPE,
        ''' PRIMARYISCONSTITUENT and RECIPROCALCONSTITUENTTYPE are read on load but not written
        ''' here, so changes to them do not reach the save item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem
            ' propVal is typed Object, so each value is boxed. Boxing an empty Nullable yields
            ' Nothing, and that is what SetValueIfNotNull receives for fields that were never set.
            Dim propVal = Nothing
            propVal = Me.RECIPROCALCONSTITUENTID
            result.SetValueIfNotNull("RECIPROCALCONSTITUENTID", propVal)
            propVal = Me.RECIPROCALTYPECODEID
            result.SetValueIfNotNull("RECIPROCALTYPECODEID", propVal)
            propVal = Me.RELATIONSHIPTYPECODEID
            result.SetValueIfNotNull("RELATIONSHIPTYPECODEID", propVal)
            propVal = Me.STARTDATE
            result.SetValueIfNotNull("STARTDATE", propVal)
            propVal = Me.ENDDATE
            result.SetValueIfNotNull("ENDDATE", propVal)
            propVal = Me.COMMENTS
            result.SetValueIfNotNull("COMMENTS", propVal)
            propVal = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            result.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", propVal)
            ' Decimal is not nullable, so the boxed factor is never Nothing. An untouched form
            ' passes 100.
            propVal = Me.PRIMARYSOFTCREDITMATCHFACTOR
            result.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", propVal)
            propVal = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            result.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", propVal)
            propVal = Me.RECIPROCALSOFTCREDITMATCHFACTOR
            result.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", propVal)
            propVal = Me.PRIMARYRECOGNITIONTYPECODEID
            result.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", propVal)
            propVal = Me.RECIPROCALRECOGNITIONTYPECODEID
            result.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", propVal)
            Return result
        End Function

        ''' <summary>
        ''' Override of the base member that routes to SetValues, so the constructors and outside
        ''' callers share one mapping.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
