Option Explicit On
Option Strict On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Utility
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.Server.DorveTecWebService
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace EditForms.Relationship


    '''<summary>
    '''Represents a typed data payload for the [RelationshipGroupToOrganizationEditForm] data form.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipGroupToOrganizationEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
    
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub
        
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
        
                SetValues(reply.DataFormItem)
        
            End If
        
        End Sub
        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            
            If Not (dfi Is Nothing) Then
            
                SetValues(dfi)
                
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        
        End Sub
        
        Private _RELATIONSHIPCONSTITUENTID As System.Nullable(Of Guid)
        
        Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
        
        Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
        
        Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
        
        Private _STARTDATE As System.Nullable(Of DateTime)
        
        Private _ENDDATE As System.Nullable(Of DateTime)
        
        Private _CONSTITUENTNAME As String
        
        Private _RECIPROCALCONSTITUENTNAME As String
        
        Private _COMMENTS As String
        
        Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
        
        Private _ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of Boolean)
        
        Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
        
        Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal
        
        Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
        
        Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
        
        Private _PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of Guid)
        
        Private _RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of Guid)
        
        Private _PRIMARYISCONSTITUENT As System.Nullable(Of Boolean)
        
        '''<summary>
        ''' This variable represents the data model property [RELATIONSHIPCONSTITUENTID].
        '''</summary>
        Public Property [RELATIONSHIPCONSTITUENTID]() As System.Nullable(Of Guid)
            Get
                Return Me._RELATIONSHIPCONSTITUENTID
            End Get
            Set
                Me._RELATIONSHIPCONSTITUENTID = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RECIPROCALCONSTITUENTID].
        '''</summary>
        Public Property [RECIPROCALCONSTITUENTID]() As System.Nullable(Of Guid)
            Get
                Return Me._RECIPROCALCONSTITUENTID
            End Get
            Set
                Me._RECIPROCALCONSTITUENTID = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RECIPROCALTYPECODEID].
        '''</summary>
        Public Property [RECIPROCALTYPECODEID]() As System.Nullable(Of Guid)
            Get
                Return Me._RECIPROCALTYPECODEID
            End Get
            Set
                Me._RECIPROCALTYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RELATIONSHIPTYPECODEID].
        '''</summary>
        Public Property [RELATIONSHIPTYPECODEID]() As System.Nullable(Of Guid)
            Get
                Return Me._RELATIONSHIPTYPECODEID
            End Get
            Set
                Me._RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [STARTDATE].
        '''</summary>
        Public Property [STARTDATE]() As System.Nullable(Of DateTime)
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [ENDDATE].
        '''</summary>
        Public Property [ENDDATE]() As System.Nullable(Of DateTime)
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [CONSTITUENTNAME].
        '''</summary>
        Public Property [CONSTITUENTNAME]() As String
            Get
                Return Me._CONSTITUENTNAME
            End Get
            Set
                Me._CONSTITUENTNAME = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RECIPROCALCONSTITUENTNAME].
        '''</summary>
        Public Property [RECIPROCALCONSTITUENTNAME]() As String
            Get
                Return Me._RECIPROCALCONSTITUENTNAME
            End Get
            Set
                Me._RECIPROCALCONSTITUENTNAME = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [COMMENTS].
        '''</summary>
        Public Property [COMMENTS]() As String
            Get
                Return Me._COMMENTS
            End Get
            Set
                Me._COMMENTS = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [CONSTITUENTTYPE].
        '''</summary>
        Public Property [CONSTITUENTTYPE]() As System.Nullable(Of Integer)
            Get
                Return Me._CONSTITUENTTYPE
            End Get
            Set
                Me._CONSTITUENTTYPE = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [ISMATCHINGGIFTRELATIONSHIP].
        '''</summary>
        Public Property [ISMATCHINGGIFTRELATIONSHIP]() As System.Nullable(Of Boolean)
            Get
                Return Me._ISMATCHINGGIFTRELATIONSHIP
            End Get
            Set
                Me._ISMATCHINGGIFTRELATIONSHIP = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [PRIMARYSOFTCREDITRELATIONSHIPEXISTS].
        '''</summary>
        Public Property [PRIMARYSOFTCREDITRELATIONSHIPEXISTS]() As System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set
                Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [PRIMARYSOFTCREDITMATCHFACTOR].
        '''</summary>
        Public Property [PRIMARYSOFTCREDITMATCHFACTOR]() As Decimal
            Get
                Return Me._PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set
                Me._PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS].
        '''</summary>
        Public Property [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS]() As System.Nullable(Of Boolean)
            Get
                Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set
                Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RECIPROCALSOFTCREDITMATCHFACTOR].
        '''</summary>
        Public Property [RECIPROCALSOFTCREDITMATCHFACTOR]() As Decimal
            Get
                Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set
                Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [PRIMARYRECOGNITIONTYPECODEID].
        '''</summary>
        Public Property [PRIMARYRECOGNITIONTYPECODEID]() As System.Nullable(Of Guid)
            Get
                Return Me._PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set
                Me._PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [RECIPROCALRECOGNITIONTYPECODEID].
        '''</summary>
        Public Property [RECIPROCALRECOGNITIONTYPECODEID]() As System.Nullable(Of Guid)
            Get
                Return Me._RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set
                Me._RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property
        
        '''<summary>
        ''' This variable represents the data model property [PRIMARYISCONSTITUENT].
        '''</summary>
        Public Property [PRIMARYISCONSTITUENT]() As System.Nullable(Of Boolean)
            Get
                Return Me._PRIMARYISCONSTITUENT
            End Get
            Set
                Me._PRIMARYISCONSTITUENT = value
            End Set
        End Property
        
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return RelationshipGroupToOrganizationEditForm.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave
        End Function
        
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim success As Boolean
            Dim dateValue As System.Nullable(Of DateTime)
            Dim val As Object = Nothing
            Dim fld As DataFormFieldValue = Nothing
            Dim s As String = Nothing
            Dim g As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", _
                   g) Then
                Me.RELATIONSHIPCONSTITUENTID = g
            End If
            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", _
                   g) Then
                Me.RECIPROCALCONSTITUENTID = g
            End If
            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", _
                   g) Then
                Me.RECIPROCALTYPECODEID = g
            End If
            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", _
                   g) Then
                Me.RELATIONSHIPTYPECODEID = g
            End If
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", _
                   dateValue) Then
                Me.STARTDATE = dateValue
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", _
                   dateValue) Then
                Me.ENDDATE = dateValue
            End If
            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", _
                   s) Then
                Me.CONSTITUENTNAME = s
            End If
            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", _
                   s) Then
                Me.RECIPROCALCONSTITUENTNAME = s
            End If
            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", _
                   s) Then
                Me.COMMENTS = s
            End If
            val = Nothing
            fld = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", _
                   fld) Then
                If (Not (fld) Is Nothing) Then
                    val = fld.Value
                    If ((Not (val) Is Nothing) AndAlso Not (val Is DBNull.Value)) Then
                        If (TypeOf (val) Is String) Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(val,String))
                        Else
                            Me.CONSTITUENTTYPE = CType(val,System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            success = False
            If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", _
                   success) Then
                Me.ISMATCHINGGIFTRELATIONSHIP = success
            End If
            success = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _
                   success) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = success
            End If
            val = Nothing
            fld = Nothing
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", _
                   fld) Then
                If (Not (fld) Is Nothing) Then
                    val = fld.Value
                    If ((Not (val) Is Nothing) AndAlso Not (val Is DBNull.Value)) Then
                        If (TypeOf (val) Is String) Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(val,String))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(val,Decimal)
                        End If
                    End If
                End If
            End If
            success = False
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _
                   success) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = success
            End If
            val = Nothing
            fld = Nothing
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", _
                   fld) Then
                If (Not (fld) Is Nothing) Then
                    val = fld.Value
                    If ((Not (val) Is Nothing) AndAlso Not (val Is DBNull.Value)) Then
                        If (TypeOf (val) Is String) Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(val,String))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(val,Decimal)
                        End If
                    End If
                End If
            End If
            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", _
                   g) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = g
            End If
            g = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", _
                   g) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = g
            End If
            success = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", _
                   success) Then
                Me.PRIMARYISCONSTITUENT = success
            End If
        End Sub
        
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim obj As Object = Nothing
            obj = Me.RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", _
                   obj)
            obj = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", _
                   obj)
            obj = Me.STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", _
                   obj)
            obj = Me.ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", _
                   obj)
            obj = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", _
                   obj)
            obj = Me.ISMATCHINGGIFTRELATIONSHIP
            dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", _
                   obj)
            obj = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _
                   obj)
            obj = Me.PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", _
                   obj)
            obj = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _
                   obj)
            obj = Me.RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", _
                   obj)
            obj = Me.PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", _
                   obj)
            obj = Me.RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", _
                   obj)
            Return dfi
        End Function
        
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
    
    '''<summary>
    '''Static class for constructing data form load requests and getting typed form data.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToGroupEditForm
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Private Shared ReadOnly _specId As Guid
        
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToGroupEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RelationshipIndividualToGroupEditForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return RelationshipIndividualToGroupEditForm.LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToGroupEditFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToGroupEditFormData)(provider, request)
        End Function
    End Class
End Namespace
