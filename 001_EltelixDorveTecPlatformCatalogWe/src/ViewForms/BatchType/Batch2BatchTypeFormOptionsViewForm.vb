' Loads two values for a record: a batch-type spec string and a data-form instance ID.
' Batch2BatchTypeFormOptionsViewForm builds a request tagged with its SpecId, sets the record ID
' and asks DataFormServices for Batch2BatchTypeFormOptionsViewFormData. That class copies both
' keys from the returned item in SetValues and reports the same SpecId as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.BatchType

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2BatchTypeFormOptionsViewForm

		Private Shared ReadOnly _specId As Guid

    Private Sub New()
    End Sub

	Public Shared ReadOnly Property SpecId() As Guid
		 Get
				Return _specId
			End Get
  End Property

		''' <summary>
		''' Every request from here carries this form's SpecId. A request built elsewhere can still
		''' be passed to the request overload of LoadData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider AS DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	
		Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider _
		, ByVal recordId As String) As Batch2BatchTypeFormOptionsViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = Batch2BatchTypeFormOptionsViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
	
		Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider _
		, ByVal request As DataFormLoadRequest) As Batch2BatchTypeFormOptionsViewFormData
			Return DataFormServices.GetFormData(Of Batch2BatchTypeFormOptionsViewFormData)(provider, request)
		End Function

	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2BatchTypeFormOptionsViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		''' <summary>
		''' Plain string copied as read; no parsing happens here.
		''' </summary>
		Private _BATCHTYPESPEC As System.String
		''' <summary>
		''' Named with a FIELD suffix because VB names are case-insensitive. A property called
		''' DATAFORMINSTANCEID would clash with the overridden DataFormInstanceID below.
		''' </summary>
		Private _DATAFORMINSTANCEIDFIELD As System.Nullable(Of Guid)

	Public Property BATCHTYPESPEC() As System.String
			Get
				Return _BATCHTYPESPEC
			End Get
			Set
				_BATCHTYPESPEC = value
			End Set
	End Property

	Public Property DATAFORMINSTANCEIDFIELD() As System.Nullable(Of Guid)
			Get
				Return _DATAFORMINSTANCEIDFIELD
			End Get
			Set
				_DATAFORMINSTANCEIDFIELD = value
			End Set
	End Property

		Public Sub New()
		End Sub

		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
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
				Return Batch2BatchTypeFormOptionsViewForm.SpecId
			End Get
		End Property
    
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
	  Dim objValue As Object = Nothing
	  Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'BATCHTYPESPEC
	  Dim batchtypespecValue As String = Nothing
	  If dfi.TryGetValueForPropertyAssignment("BATCHTYPESPEC", batchtypespecValue)  Then
        Me.BATCHTYPESPEC = batchtypespecValue
	  End If
          
      'DATAFORMINSTANCEID
	  Dim dataforminstanceidValue As System.Guid = Nothing
	  ' The item key is DATAFORMINSTANCEID even though the property name differs. Renaming either
	  ' side breaks the mapping silently, because a failed lookup just leaves the property
	  ' Nothing.
	  If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", dataforminstanceidValue)  Then
        Me.DATAFORMINSTANCEIDFIELD = CType(dataforminstanceidValue,  _
          Nullable(Of Guid))
	  End If

    End Sub

    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
End Namespace
