' Loads one yes/no flag for a record. Batch2UserCanCustomizeFieldOptionsViewForm creates a request
' for its SpecId, sets the record ID and has DataFormServices return
' Batch2UserCanCustomizeFieldOptionsViewFormData. That class reads USERGRANTEDCUSTOMIZEFIELDS from
' the returned item into a nullable Boolean and names the same SpecId as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.BatchTemplate

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2UserCanCustomizeFieldOptionsViewForm

		Private Shared ReadOnly _specId As Guid

		Private Sub New()
		End Sub

    Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
	
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider _
      , ByVal recordId As String) As Batch2UserCanCustomizeFieldOptionsViewFormData
			' Validation runs before CreateRequest, and the RecordID is set before the request
			' reaches GetFormData.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = Batch2UserCanCustomizeFieldOptionsViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
	
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider _
      , ByVal request As DataFormLoadRequest) As Batch2UserCanCustomizeFieldOptionsViewFormData
			Return DataFormServices.GetFormData(Of Batch2UserCanCustomizeFieldOptionsViewFormData)(provider, request)
		End Function

	End Class
	
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class Batch2UserCanCustomizeFieldOptionsViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    ''' <summary>
    ''' Three states: True, False, or Nothing when no value was loaded. Callers should not treat
    ''' Nothing as False without deciding to.
    ''' </summary>
    Private _USERGRANTEDCUSTOMIZEFIELDS As System.Nullable(Of Boolean)
    
    Public Property USERGRANTEDCUSTOMIZEFIELDS() As System.Nullable(Of Boolean)
			Get
				Return _USERGRANTEDCUSTOMIZEFIELDS
			End Get
			Set
				_USERGRANTEDCUSTOMIZEFIELDS = value
			End Set
    End Property
    
    Public Sub New()
    End Sub
    
    Public Sub New( _
      ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      ' Missing reply or item leaves the flag Nothing rather than raising an error.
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
				Return Batch2UserCanCustomizeFieldOptionsViewForm.SpecId
			End Get
    End Property
    
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'USERGRANTEDCUSTOMIZEFIELDS
      Dim usergrantedcustomizefieldsValue As Boolean = Nothing
      ' Read as a plain Boolean and wrapped, so after a successful lookup the property always
      ' holds True or False.
      If dfi.TryGetValueForPropertyAssignment("USERGRANTEDCUSTOMIZEFIELDS", usergrantedcustomizefieldsValue)  Then
        Me.USERGRANTEDCUSTOMIZEFIELDS = CType(usergrantedcustomizefieldsValue,  _
          Nullable(Of Boolean))
      End If

    End Sub

    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
End Namespace
