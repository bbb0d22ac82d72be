' Loads a single next-status string for a record. Batch2StatusViewForm tags a DataFormLoadRequest
' with its SpecId, sets the record ID and asks DataFormServices for Batch2StatusViewFormData. That
' class copies the NEXTSTATUS key into a string property and reports the same SpecId as its
' DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.BatchType

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2StatusViewForm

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
      , ByVal recordId As String) As Batch2StatusViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = Batch2StatusViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
	
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider _
      , ByVal request As DataFormLoadRequest) As Batch2StatusViewFormData
			Return DataFormServices.GetFormData(Of Batch2StatusViewFormData)(provider, request)
		End Function

	End Class
	
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class Batch2StatusViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    ''' <summary>
    ''' Stays Nothing until SetValues reads NEXTSTATUS successfully.
    ''' </summary>
    Private _NEXTSTATUS As System.String
    
    Public Property NEXTSTATUS() As System.String
			Get
				Return _NEXTSTATUS
			End Get
			Set
				_NEXTSTATUS = value
			End Set
    End Property
    
    Public Sub New()
    End Sub
    
    ''' <summary>
    ''' Tolerates a Nothing reply or item and then leaves NEXTSTATUS Nothing.
    ''' </summary>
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
				Return Batch2StatusViewForm.SpecId
			End Get
    End Property
    
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'NEXTSTATUS
      Dim nextstatusValue As String = Nothing
      ' Assigned only when the lookup returns True, so a second call with an item lacking the key
      ' keeps the earlier status.
      If dfi.TryGetValueForPropertyAssignment("NEXTSTATUS", nextstatusValue)  Then
        Me.NEXTSTATUS = nextstatusValue
      End If
     
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
End Namespace
