' Loads read-only data-form results into typed objects for three forms. The first carries
' batch-type spec XML, a template form ID, form UI XML and selected fields. The second carries one
' batch type ID, and the third carries a batch's number, description, owner, projected count and
' amount, template ID and two flags. Each *ViewForm class is a static entry point: it builds a
' DataFormLoadRequest for its own SpecId, sets a record ID and asks DataFormServices for the typed
' result. Each *ViewFormData class copies named keys from the returned DataFormItem into nullable
' properties through SetValues, and reports its form's SpecId as DataFormInstanceID, which links
' the pair.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Batch

  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchTemplateCustomizeFieldsViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    ''' <summary>
    ''' Each backing field stays Nothing until SetValues or a caller assigns it, so Nothing means no
    ''' value was loaded for that key.
    ''' </summary>
    Private _BATCHTYPESPECXML As System.String
    ''' <summary>
    ''' Nullable so that a lookup that fails leaves the ID unset instead of holding a default Guid.
    ''' </summary>
    Private _TEMPLATEDATAFORMINSTANCEID  _
     As System.Nullable(Of Guid)
    Private _TYPEFORMUIXML As System.String
    Private _SELECTEDFIELDS As System.String
    
    Public Property BATCHTYPESPECXML() As System.String
			Get
				Return _BATCHTYPESPECXML
			End Get
			Set
				_BATCHTYPESPECXML = value
			End Set
    End Property
    
    Public Property TEMPLATEDATAFORMINSTANCEID() As System.Nullable(Of Guid)
			Get
				Return _TEMPLATEDATAFORMINSTANCEID
			End Get
			Set
				_TEMPLATEDATAFORMINSTANCEID = value
			End Set
    End Property
    
    Public Property TYPEFORMUIXML() As System.String
			Get
				Return _TYPEFORMUIXML
			End Get
			Set
				_TYPEFORMUIXML = value
			End Set
    End Property
    
    Public Property SELECTEDFIELDS() As System.String
			Get
				Return _SELECTEDFIELDS
			End Get
			Set
				_SELECTEDFIELDS = value
			End Set
    End Property
    
    ''' <summary>
    ''' Leaves every property Nothing, for callers that fill the object by hand or through
    ''' SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New()
    End Sub
    
    ''' <summary>
    ''' A Nothing reply, or a reply whose DataFormItem is Nothing, produces an object with every
    ''' property Nothing instead of throwing.
    ''' </summary>
    Public Sub New( _
      ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      If ((Not (reply) Is Nothing)  _
        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub
    
    ''' <summary>
    ''' Fills the properties from serialized data-form item XML by way of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As System.String)
      SetValuesFromDataFormItem(dataFormItemXml) 
    End Sub
    
    ''' <summary>
    ''' Reports the companion form's SpecId, the same value CreateRequest stamps on load requests,
    ''' so this data object and its request identify the same form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return BatchTemplateCustomizeFieldsViewForm.SpecId
			End Get
    End Property
    
    ''' <summary>
    ''' Reads each key with its own TryGetValueForPropertyAssignment call, in any order. A call that
    ''' returns False leaves its property untouched, so running SetValues on an already filled
    ''' object only overwrites the keys whose lookup succeeds.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'BATCHTYPESPECXML
      Dim batchtypespecxmlValue As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHTYPESPECXML", batchtypespecxmlValue)  Then
        Me.BATCHTYPESPECXML = batchtypespecxmlValue
      End If
     
       
      'TEMPLATEDATAFORMINSTANCEID
      Dim templatedataforminstanceidValue As System.Guid = Nothing
      ' The lookup fills a plain Guid, and CType wraps it in Nullable, so the property gains a
      ' value only when the call returns True.
      If dfi.TryGetValueForPropertyAssignment("TEMPLATEDATAFORMINSTANCEID", templatedataforminstanceidValue)  Then
        Me.TEMPLATEDATAFORMINSTANCEID = CType(templatedataforminstanceidValue,  _
          Nullable(Of Guid))
      End If

      
      'TYPEFORMUIXML
      Dim typeformuixmlValue As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("TYPEFORMUIXML", typeformuixmlValue)  Then
        Me.TYPEFORMUIXML = typeformuixmlValue
      End If
     
       
      'SELECTEDFIELDS
      Dim selectedfieldsValue As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SELECTEDFIELDS", selectedfieldsValue)  Then
        Me.SELECTEDFIELDS = selectedfieldsValue
      End If
     
       
    End Sub

    ''' <summary>
    ''' Routes every DataFormItem through the same SetValues that the reply constructor uses, so
    ''' both ways of loading fill the properties identically.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
	
	
	
	
  ''' <summary>
  ''' Static entry point for the batch-type lookup. NotInheritable with a private constructor, so it
  ''' is used only through its shared members.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchTypeInformationByBatchIDViewForm
    
    ''' <summary>
    ''' Shared and read-only: every request from CreateRequest and every
    ''' BatchTypeInformationByBatchIDViewFormData instance report this one identifier.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    
    Private Sub New()
    End Sub
    
    Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
    End Property
    
    ''' <summary>
    ''' Creates a load request bound to this form's spec ID. A caller can adjust it further and then
    ''' pass it to the request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider AS DorveTecWebServiceProvider ) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    ''' <summary>
    ''' Checks the record ID with ValidateRecordId before any request is built, stores it as
    ''' RecordID on a fresh request, then defers to the request overload, so both overloads share
    ''' one fetch path.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider, _
       ByVal recordId As String) _ 
      As BatchTypeInformationByBatchIDViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = BatchTypeInformationByBatchIDViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
    
    Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider, _
       ByVal request As DataFormLoadRequest) _
      As BatchTypeInformationByBatchIDViewFormData
			' The type argument decides which data class the result comes back as; it must match
			' this form, or the keys read by SetValues will not line up.
			Return DataFormServices.GetFormData(Of BatchTypeInformationByBatchIDViewFormData)(provider, request)
		End Function
    
  End Class
  
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchTypeInformationByBatchIDViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    Private _BATCHTYPEID As System.Nullable(Of Guid)
    
    Public Property BATCHTYPEID() As System.Nullable(Of Guid)
			Get
				Return _BATCHTYPEID
			End Get
			Set
				_BATCHTYPEID = value
			End Set
    End Property
    
    Public Sub New()
    End Sub
    
    Public Sub New( _
      ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      If ((Not (reply) Is Nothing)  _
        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub
    
    Public Sub New(ByVal dataFormItemXml As System.String)
      SetValuesFromDataFormItem(dataFormItemXml) 
    End Sub
    
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return BatchTypeInformationByBatchIDViewForm.SpecId
			End Get
    End Property
    
    ''' <summary>
    ''' Reads the single key BATCHTYPEID. If the lookup fails, the property keeps its previous
    ''' value, which is Nothing on a new instance.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'BATCHTYPEID
      Dim batchtypeidValue As System.Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHTYPEID", batchtypeidValue)  Then
        Me.BATCHTYPEID = CType(batchtypeidValue,  _
          Nullable(Of Guid))
      End If

    End Sub

    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
  ''' <summary>
  ''' Same static loading pattern as the batch-type lookup above, bound to this form's own SpecId
  ''' and returning BatchViewFormData.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchViewForm
    
    Private Shared ReadOnly _specId As Guid
    
    Private Sub New()
    End Sub
    
    Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
    End Property
    
    Public Shared Function CreateRequest(ByVal provider AS DorveTecWebServiceProvider ) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    ''' <summary>
    ''' Validates the record ID first, then builds the request through CreateRequest so it carries
    ''' this form's SpecId before the RecordID is set.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider, _
       ByVal recordId As String) _ 
      As BatchViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = BatchViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
    
    Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider, _
       ByVal request As DataFormLoadRequest) _
      As BatchViewFormData
			Return DataFormServices.GetFormData(Of BatchViewFormData)(provider, request)
		End Function
    
  End Class
	
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    ''' <summary>
    ''' Text keys are plain strings. The ID, count, amount and flag keys are nullable, so a failed
    ''' lookup stays distinct from zero or False.
    ''' </summary>
    Private _BATCHNUMBER As System.String
    Private _DESCRIPTION As System.String
    Private _OWNERID As System.Nullable(Of Guid)
    Private _PROJECTEDNUMBEROFRECORDS As System.Nullable(Of Integer)
    Private _PROJECTEDTOTALAMOUNT As System.Nullable(Of Decimal)
    Private _BATCHTEMPLATEID As System.Nullable(Of Guid)
    Private _DISPLAYTOTALAMOUNT As System.Nullable(Of Boolean)
    Private _CANCHANGEBATCHNUMBERS  _
     As System.Nullable(Of Boolean)
    
    Public Property BATCHNUMBER() As System.String
			Get
				Return _BATCHNUMBER
			End Get
			Set
				_BATCHNUMBER = value
			End Set
    End Property
    
    Public Property DESCRIPTION() As System.String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
    End Property
    
    Public Property OWNERID() As System.Nullable(Of Guid)
			Get
				Return _OWNERID
			End Get
			Set
				_OWNERID = value
			End Set
    End Property
    
    Public Property PROJECTEDNUMBEROFRECORDS()  _
     As System.Nullable(Of Integer)
			Get
				Return _PROJECTEDNUMBEROFRECORDS
			End Get
			Set
				_PROJECTEDNUMBEROFRECORDS = value
			End Set
    End Property
    
    Public Property PROJECTEDTOTALAMOUNT() As System.Nullable(Of Decimal)
			Get
				Return _PROJECTEDTOTALAMOUNT
			End Get
			Set
				_PROJECTEDTOTALAMOUNT = value
			End Set
    End Property
    
    Public Property BATCHTEMPLATEID() As System.Nullable(Of Guid)
			Get
				Return _BATCHTEMPLATEID
			End Get
			Set
				_BATCHTEMPLATEID = value
			End Set
    End Property
    
    Public Property DISPLAYTOTALAMOUNT()  _
     As System.Nullable(Of Boolean)
			Get
				Return _DISPLAYTOTALAMOUNT
			End Get
			Set
				_DISPLAYTOTALAMOUNT = value
			End Set
    End Property
    
    Public Property CANCHANGEBATCHNUMBERS()  _
     As System.Nullable(Of Boolean)
			Get
				Return _CANCHANGEBATCHNUMBERS
			End Get
			Set
				_CANCHANGEBATCHNUMBERS = value
			End Set
    End Property
    
    Public Sub New()
    End Sub
    
    Public Sub New( _
      ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      If ((Not (reply) Is Nothing)  _
        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub
    
    Public Sub New(ByVal dataFormItemXml As System.String)
      SetValuesFromDataFormItem(dataFormItemXml) 
    End Sub
    
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return BatchViewForm.SpecId
			End Get
    End Property
    
    ''' <summary>
    ''' Mixes two read styles. Most keys use TryGetValueForPropertyAssignment, while
    ''' PROJECTEDNUMBEROFRECORDS and PROJECTEDTOTALAMOUNT read the raw DataFormFieldValue and
    ''' convert it here, sharing the objValue and fieldValue scratch variables.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'BATCHNUMBER
      Dim batchnumberValue As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", batchnumberValue)  Then
        Me.BATCHNUMBER = batchnumberValue
      End If
     
       
      'DESCRIPTION
      Dim descriptionValue As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", descriptionValue)  Then
        Me.DESCRIPTION = descriptionValue
      End If
     
       
      'OWNERID
      Dim owneridValue As System.Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("OWNERID", owneridValue)  Then
        Me.OWNERID = CType(owneridValue,  _
          Nullable(Of Guid))
      End If

      
      'PROJECTEDNUMBEROFRECORDS
      objValue = Nothing
      ' Reset the scratch variables before each raw lookup so this block starts from Nothing
      ' rather than from an earlier key's value.
      fieldValue = Nothing
      If dfi.TryGetValue("PROJECTEDNUMBEROFRECORDS", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objValue = fieldValue.Value
          ' Nothing and DBNull both mean no value; in either case the property keeps what it had.
          If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
            ' A string value, such as "250", goes through DataListStringValueToInt. Any other
            ' object, such as a boxed Integer 250, is assigned directly and converted by VB at run
            ' time. This needs Option Strict Off and fails when the object cannot become an
            ' Integer.
            If TypeOf (objValue) Is String Then
              'Convert from XML string value
              Me.PROJECTEDNUMBEROFRECORDS = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(objValue)
            Else
              Me.PROJECTEDNUMBEROFRECORDS = objValue
            End If
          End If
        End If
      End If
     
      'PROJECTEDTOTALAMOUNT
      objValue = Nothing
      fieldValue = Nothing
      If dfi.TryGetValue("PROJECTEDTOTALAMOUNT", fieldValue) Then
        If fieldValue IsNot Nothing Then
          objValue = fieldValue.Value
          If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
            ' Same pattern as the record count, using DataListStringValueToDec for strings. A
            ' boxed Decimal, such as 1250.50, is assigned as it is.
            If TypeOf (objValue) Is String Then
              'Convert from XML string value
              Me.PROJECTEDTOTALAMOUNT = Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(objValue)
            Else
              Me.PROJECTEDTOTALAMOUNT = objValue
            End If
          End If
        End If
      End If
     
      'BATCHTEMPLATEID
      Dim batchtemplateidValue As System.Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", batchtemplateidValue)  Then
        Me.BATCHTEMPLATEID = CType(batchtemplateidValue,  _
          Nullable(Of Guid))
      End If

      
      'DISPLAYTOTALAMOUNT
      Dim displaytotalamountValue As Boolean = Nothing
      ' Both flags are read as plain Boolean and then wrapped, so a successful lookup always
      ' yields True or False, never Nothing.
      If dfi.TryGetValueForPropertyAssignment("DISPLAYTOTALAMOUNT", displaytotalamountValue)  Then
        Me.DISPLAYTOTALAMOUNT = CType(displaytotalamountValue,  _
          Nullable(Of Boolean))
      End If

      
      'CANCHANGEBATCHNUMBERS
      Dim canchangebatchnumbersValue As Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("CANCHANGEBATCHNUMBERS", canchangebatchnumbersValue)  Then
        Me.CANCHANGEBATCHNUMBERS = CType(canchangebatchnumbersValue,  _
          Nullable(Of Boolean))
      End If

    End Sub

    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
End Namespace
