' Loads and saves the job details of a relationship record through the data form web service.
' RelationshipJobInfoEditDataForm is a static entry point. It builds a load request keyed by the
' shared SpecId, sets the record ID, and asks DataFormServices for a typed
' RelationshipJobInfoEditDataFormData. That data class copies named fields out of a DataFormItem
' in SetValues and packs them into a fresh DataFormItem in BuildDataFormItemForSave. The string
' keys in those two methods must therefore stay identical to each other.
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.RelationshipJobInformation

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
      Public NotInheritable Class RelationshipJobInfoEditDataForm
         ''' <summary>
         ''' Shared by every load request and by the data class's DataFormInstanceID, so a load and
         ''' the data object it returns report the same form identity.
         ''' </summary>
         Private Shared ReadOnly _specId As System.Guid

         ''' <summary>
         ''' The private constructor keeps this class a holder of shared members only, so it is
         ''' never instantiated.
         ''' </summary>
         Private Sub New()
            MyBase.New
         End Sub

         Public Shared ReadOnly Property SpecId() As System.Guid
            Get
               Return _specId
            End Get
         End Property

         ''' <summary>
         ''' Returns a request bound only to this form's spec. Callers must still set RecordID
         ''' before loading, as the string overload of LoadData does.
         ''' </summary>
         Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
         End Function

         ''' <summary>
         ''' Builds the request, stamps the record ID on it, then defers to the request overload, so
         ''' both overloads end in the same GetFormData call.
         ''' </summary>
         Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As RelationshipJobInfoEditDataFormData
            Dim dataFormLoadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = RelationshipJobInformation.RelationshipJobInfoEditDataForm.CreateLoadRequest(provider)
            dataFormLoadRequest.RecordID = recordID
            Return RelationshipJobInformation.RelationshipJobInfoEditDataForm.LoadData(provider, dataFormLoadRequest)
         End Function

         ''' <summary>
         ''' DataFormServices.GetFormData(Of T) makes the call and returns the reply as this form's
         ''' typed data class. Any settings a caller added to a request from CreateLoadRequest pass
         ''' through unchanged.
         ''' </summary>
         Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipJobInfoEditDataFormData
            Dim response As RelationshipJobInfoEditDataFormData = DataFormServices.GetFormData(Of RelationshipJobInfoEditDataFormData)(provider, request)
            Return response
         End Function
      End Class

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
      Public NotInheritable Class RelationshipJobInfoEditDataFormData
          Inherits EditFormData

          ''' <summary>
          ''' Each field mirrors the form field of the same name. A Nothing string, or a Nullable
          ''' with no value, means the field was never loaded or set.
          ''' </summary>
          Private _JOBTITLE As String
          Private _CAREERLEVELCODEID As Nullable(Of Guid)
          Private _JOBCATEGORYCODEID As Nullable(Of Guid)
          Private _STARTDATE As Nullable(Of DateTime)
          Private _ENDDATE As Nullable(Of DateTime)
          Private _JOBDEPARTMENT As String
          Private _JOBDIVISION As String
          Private _JOBSCHEDULECODEID As Nullable(Of Guid)
          Private _JOBRESPONSIBILITY As String
          Private _ISPRIVATERECORD As Nullable(Of Boolean)

          ''' <summary>
          ''' Creates an object with no record ID and every field unset, for example to fill in
          ''' fields for a new record.
          ''' </summary>
          Public Sub New()
             MyBase.New(Nothing)
          End Sub

          ''' <summary>
          ''' The record ID comes from request, so request must not be Nothing. A missing reply or
          ''' reply item leaves every field unset instead of failing.
          ''' </summary>
          Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
             MyBase.New(request.RecordID)
             If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
             End If
          End Sub

          ''' <summary>
          ''' A Nothing item yields an object with all fields unset.
          ''' </summary>
          Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
             MyBase.New()
             If (Not (dfi) Is Nothing) Then
                Me.SetValues(dfi)
             End If
          End Sub

          ''' <summary>
          ''' Hands the XML text to the string overload of SetValuesFromDataFormItem from
          ''' EditFormData, not directly to SetValues.
          ''' </summary>
          Public Sub New(ByVal dataFormItemXml As String)
             MyBase.New()
             Me.SetValuesFromDataFormItem(dataFormItemXml)
          End Sub

          Public Property JOBTITLE() As String
             Get
                Return _JOBTITLE
             End Get
             Set(ByVal value As String)
                _JOBTITLE = value
             End Set
          End Property
          Public Property CAREERLEVELCODEID() As Nullable(Of Guid)
             Get
                Return _CAREERLEVELCODEID
             End Get
             Set(ByVal value As Nullable(Of Guid))
                _CAREERLEVELCODEID = value
             End Set
          End Property
          Public Property JOBCATEGORYCODEID() As Nullable(Of Guid)
             Get
                Return _JOBCATEGORYCODEID
             End Get
             Set(ByVal value As Nullable(Of Guid))
                _JOBCATEGORYCODEID = value
             End Set
          End Property
          Public Property STARTDATE() As Nullable(Of DateTime)
             Get
                Return _STARTDATE
             End Get
             Set(ByVal value As Nullable(Of DateTime))
                _STARTDATE = value
             End Set
          End Property
          Public Property ENDDATE() As Nullable(Of DateTime)
             Get
                Return _ENDDATE
             End Get
             Set(ByVal value As Nullable(Of DateTime))
                _ENDDATE = value
             End Set
          End Property
          Public Property JOBDEPARTMENT() As String
             Get
                Return _JOBDEPARTMENT
             End Get
             Set(ByVal value As String)
                _JOBDEPARTMENT = value
             End Set
          End Property
          Public Property JOBDIVISION() As String
             Get
                Return _JOBDIVISION
             End Get
             Set(ByVal value As String)
                _JOBDIVISION = value
             End Set
          End Property
          Public Property JOBSCHEDULECODEID() As Nullable(Of Guid)
             Get
                Return _JOBSCHEDULECODEID
             End Get
             Set(ByVal value As Nullable(Of Guid))
                _JOBSCHEDULECODEID = value
             End Set
          End Property
          Public Property JOBRESPONSIBILITY() As String
             Get
                Return _JOBRESPONSIBILITY
             End Get
             Set(ByVal value As String)
                _JOBRESPONSIBILITY = value
             End Set
          End Property
          Public Property ISPRIVATERECORD() As Nullable(Of Boolean)
             Get
                Return _ISPRIVATERECORD
             End Get
             Set(ByVal value As Nullable(Of Boolean))
                _ISPRIVATERECORD = value
             End Set
          End Property

          ''' <summary>
          ''' Ties every data object to the form's shared SpecId, the same value used to build load
          ''' requests.
          ''' </summary>
          Public Overrides ReadOnly Property DataFormInstanceID() As Guid
             Get
                Return RelationshipJobInfoEditDataForm.SpecId
             End Get
          End Property

          ''' <summary>
          ''' Builds a new item from the current property values on each call, so later property
          ''' changes do not alter an item already returned.
          ''' </summary>
          Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
             Return BuildDataFormItemForSave()
          End Function

          ''' <summary>
          ''' Each field is assigned only when the item yields a value for its key, so an absent key
          ''' keeps whatever the property already held. A found CAREERLEVELCODEID Guid becomes a
          ''' Nullable with HasValue True. The property stays without a value only when its key is
          ''' not found.
          ''' </summary>
          Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
             Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
             Dim tempValue As Object = Nothing
             Dim strValue As String
             strValue = Nothing
             Dim guidValue As Guid
             Dim dtValue As DateTime?
             Dim bValue As Boolean

             ' Each local is reset before its lookup so that one field's result is not carried
             ' into the next field's assignment.
             strValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("JOBTITLE", strValue) Then
                JOBTITLE = strValue
             End If

             guidValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", guidValue) Then
                CAREERLEVELCODEID = guidValue
             End If

             guidValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", guidValue) Then
                JOBCATEGORYCODEID = guidValue
             End If

             dtValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtValue) Then
                STARTDATE = dtValue
             End If

             dtValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtValue) Then
                ENDDATE = dtValue
             End If

             strValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", strValue) Then
                JOBDEPARTMENT = strValue
             End If

             strValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", strValue) Then
                JOBDIVISION = strValue
             End If

             guidValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("JOBSCHEDULECODEID", guidValue) Then
                JOBSCHEDULECODEID = guidValue
             End If

             strValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("JOBRESPONSIBILITY", strValue) Then
                JOBRESPONSIBILITY = strValue
             End If

             ' Boolean cannot hold Nothing, so this reset gives False. A found ISPRIVATERECORD
             ' therefore always stores True or False, never an empty Nullable.
             bValue = Nothing
             If dfi.TryGetValueForPropertyAssignment("ISPRIVATERECORD", bValue) Then
                ISPRIVATERECORD = bValue
             End If

          End Sub

          ''' <summary>
          ''' Each property is boxed to Object before SetValueIfNotNull. A Nothing string or a
          ''' Nullable with no value boxes to Nothing, so those fields are left out of the item. A
          ''' STARTDATE holding a date, by contrast, is passed on under the key STARTDATE.
          ''' </summary>
          Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
             Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
             Dim tempValue As Object = Nothing

             tempValue = Me.JOBTITLE
             dfi.SetValueIfNotNull("JOBTITLE", tempValue)
             tempValue = Me.CAREERLEVELCODEID
             dfi.SetValueIfNotNull("CAREERLEVELCODEID", tempValue)
             tempValue = Me.JOBCATEGORYCODEID
             dfi.SetValueIfNotNull("JOBCATEGORYCODEID", tempValue)
             tempValue = Me.STARTDATE
             dfi.SetValueIfNotNull("STARTDATE", tempValue)
             tempValue = Me.ENDDATE
             dfi.SetValueIfNotNull("ENDDATE", tempValue)
             tempValue = Me.JOBDEPARTMENT
             dfi.SetValueIfNotNull("JOBDEPARTMENT", tempValue)
             tempValue = Me.JOBDIVISION
             dfi.SetValueIfNotNull("JOBDIVISION", tempValue)
             tempValue = Me.JOBSCHEDULECODEID
             dfi.SetValueIfNotNull("JOBSCHEDULECODEID", tempValue)
             tempValue = Me.JOBRESPONSIBILITY
             dfi.SetValueIfNotNull("JOBRESPONSIBILITY", tempValue)
             tempValue = Me.ISPRIVATERECORD
             dfi.SetValueIfNotNull("ISPRIVATERECORD", tempValue)

             Return dfi
          End Function

          ''' <summary>
          ''' Overriding the base hook routes item-based loading through the same SetValues that the
          ''' constructors use.
          ''' </summary>
          Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
             Me.SetValues(dataFormItem)
          End Sub
      End Class
End Namespace
