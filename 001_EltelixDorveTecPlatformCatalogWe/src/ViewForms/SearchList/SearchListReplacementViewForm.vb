' Loads one search list replacement record and maps it onto SearchListReplacementViewFormData,
' which holds a record type and a replacement search list, each as a name plus a Guid.
' SearchListReplacementViewForm supplies the spec id and the request. LoadData(recordId) validates
' the id, sets it on a new request and hands off to LoadData(request), which returns the object
' built by DataFormServices.GetFormData. The data object fills its four properties in SetValues,
' and each property is set only when the item yields that field.
#Region "Using directives"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace ViewForms.SearchList

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListReplacementViewForm
		Private Sub New()
		End Sub		
		
		Private Shared ReadOnly _specId As Guid = New Guid("d1888cc8-d30b-4fa9-816d-c11741672437")
		
		Public Shared ReadOnly Property SpecId() As system.guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' The record id is validated first and only then copied onto a new request for this form's
		''' spec id.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As SearchListReplacementViewFormData
			DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function
        
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As SearchListReplacementViewFormData
            Return DataFormServices.GetFormData(Of SearchListReplacementViewFormData)(provider, request)
        End Function
        
    End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListReplacementViewFormData
		Inherits ViewFormData

		Public Sub New()
					End Sub

		''' <summary>
		''' A missing reply or DataFormItem gives an object with all four properties Nothing.
		''' </summary>
		Public Sub New(reply As  DataFormLoadReply)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(dataFormItemXml As System.String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return SearchListReplacementViewForm.SpecId
			End Get
		End Property
		
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim specValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			Dim RECORDTYPEValue As System.String = Nothing
			RECORDTYPEValue = Nothing
            
			' When the lookup fails, RECORDTYPE keeps its earlier value, which is Nothing on a new
			' instance.
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", RECORDTYPEValue) then
				Me.RECORDTYPE = RECORDTYPEValue
			End If
					
			' RECORDTYPEID and REPLACEMENTSEARCHLISTID follow one pattern: Guid.Empty locals and
			' nullable properties that are assigned only on success. Nothing thus means the item
			' gave no value, which is distinct from a returned Guid.Empty.
			Dim RECORDTYPEIDValue As System.Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", RECORDTYPEIDValue) then
				Me.RECORDTYPEID = RECORDTYPEIDValue
			End If
					
			Dim REPLACEMENTSEARCHLISTValue As System.String = Nothing
			REPLACEMENTSEARCHLISTValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("REPLACEMENTSEARCHLIST", REPLACEMENTSEARCHLISTValue) then
				Me.REPLACEMENTSEARCHLIST = REPLACEMENTSEARCHLISTValue
			End If
					
			Dim REPLACEMENTSEARCHLISTIDValue As System.Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("REPLACEMENTSEARCHLISTID", REPLACEMENTSEARCHLISTIDValue) then
				Me.REPLACEMENTSEARCHLISTID = REPLACEMENTSEARCHLISTIDValue
			End If
					
			Dim SYSTEMMODIFIEDON As System.DateTime?
			
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		Public Property RECORDTYPE As System.String
			
		Public Property RECORDTYPEID As System.Guid?
			
		Public Property REPLACEMENTSEARCHLIST As System.String
			
		Public Property REPLACEMENTSEARCHLISTID As System.Guid?
					
	End Class
End Namespace
