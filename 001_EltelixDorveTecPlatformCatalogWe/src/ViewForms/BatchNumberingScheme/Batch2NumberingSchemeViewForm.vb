' Loads a single numbering-scheme code for a record. Batch2NumberingSchemeViewForm builds a
' DataFormLoadRequest tagged with its SpecId, sets the record ID, and asks DataFormServices for a
' typed Batch2NumberingSchemeViewFormData. The data class copies the NUMBERINGSCHEMECODE key from
' the returned item into a nullable Byte and reports the same SpecId as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.BatchNumberingScheme

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2NumberingSchemeViewForm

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
      , ByVal recordId As String) As Batch2NumberingSchemeViewFormData
			' The ID is checked before the request exists. The request overload below is then the
			' only place that calls GetFormData.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = Batch2NumberingSchemeViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
	
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider _
      , ByVal request As DataFormLoadRequest) As Batch2NumberingSchemeViewFormData
			Return DataFormServices.GetFormData(Of Batch2NumberingSchemeViewFormData)(provider, request)
		End Function

	End Class
	
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class Batch2NumberingSchemeViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
    ''' <summary>
    ''' Byte-sized code: a value that passes the lookup fits 0 to 255, and Nothing means the key was
    ''' not read.
    ''' </summary>
    Private _NUMBERINGSCHEMECODE As System.Nullable(Of Byte)
    
    Public Property NUMBERINGSCHEMECODE() As System.Nullable(Of Byte)
			Get
				Return _NUMBERINGSCHEMECODE
			End Get
			Set
				_NUMBERINGSCHEMECODE = value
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
				Return Batch2NumberingSchemeViewForm.SpecId
			End Get
    End Property
    
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim objValue As Object = Nothing
      Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      
      'NUMBERINGSCHEMECODE
      Dim numberingschemecodeValue As Byte = Nothing
      ' The lookup fills a plain Byte, and CType wraps it, so a successful read always gives the
      ' property a value.
      If dfi.TryGetValueForPropertyAssignment("NUMBERINGSCHEMECODE", numberingschemecodeValue)  Then
        Me.NUMBERINGSCHEMECODE = CType(numberingschemecodeValue,  _
          Nullable(Of Byte))
      End If

    End Sub

    Public Overrides Sub SetValuesFromDataFormItem( _
      ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem) 
    End Sub
    
  End Class
	
End Namespace
