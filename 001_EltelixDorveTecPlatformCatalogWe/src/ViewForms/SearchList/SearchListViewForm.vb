' Loads one search list definition record and maps fifteen fields onto SearchListViewFormData. The
' fields include ids, description, author, dates, replacement list, install state and UI names.
' SearchListViewForm holds the spec id; LoadData(recordId) validates the id, puts it on a request
' from CreateRequest and passes it to LoadData(request), which has DataFormServices.GetFormData
' return the data object. In SetValues, thirteen fields go through
' TryGetValueForPropertyAssignment. RECORDTYPENAME and REPLACEMENTSEARCHLISTNAME are read as raw
' DataFormFieldValue entries and converted to String by hand.
#Region "Using directives"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace ViewForms.SearchList

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListViewForm
		Private Sub New()
		End Sub		
		
		Private Shared ReadOnly _specId As Guid = New Guid("7d4bfeb5-d6c0-4ac7-b354-f4a7c64540a8")
		
		Public Shared ReadOnly Property SpecId() As system.guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' The id check comes first; the request is built and given the id only after it passes.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As SearchListViewFormData
			DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function
        
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As SearchListViewFormData
            Return DataFormServices.GetFormData(Of SearchListViewFormData)(provider, request)
        End Function
        
    End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SearchListViewFormData
		Inherits ViewFormData

		Public Sub New()
					End Sub

		''' <summary>
		''' No reply or no DataFormItem means SetValues is skipped, and all fifteen properties
		''' remain Nothing.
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
				Return SearchListViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Every field is optional. A property changes only when its field yields a value, so
		''' reusing an instance keeps any earlier value for fields the new item lacks.
		''' </summary>
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim specValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			' A failed lookup leaves SYSTEMRECORDID Nothing even though the local defaults to
			' Guid.Empty.
			Dim SYSTEMRECORDIDValue As System.Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", SYSTEMRECORDIDValue) then
				Me.SYSTEMRECORDID = SYSTEMRECORDIDValue
			End If
					
			Dim DESCRIPTIONValue As System.String = Nothing
			DESCRIPTIONValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", DESCRIPTIONValue) then
				Me.DESCRIPTION = DESCRIPTIONValue
			End If
					
			Dim AUTHORValue As System.String = Nothing
			AUTHORValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("AUTHOR", AUTHORValue) then
				Me.AUTHOR = AUTHORValue
			End If
					
			' DateTime? locals start as Nothing and are passed to the nullable DATEADDED and
			' DATECHANGED properties only on success.
			Dim DATEADDEDValue As System.DateTime?
			
			If dfi.TryGetValueForPropertyAssignment("DATEADDED", DATEADDEDValue) then
				Me.DATEADDED = DATEADDEDValue
			End If
					
			Dim DATECHANGEDValue As System.DateTime?
			
			If dfi.TryGetValueForPropertyAssignment("DATECHANGED", DATECHANGEDValue) then
				Me.DATECHANGED = DATECHANGEDValue
			End If
					
			Dim RECORDTYPENAMEValue As System.String = Nothing
			Dim RECORDTYPENAMEObject As Object = Nothing
			
			dataFormFieldValue = Nothing
                        
			' Here the raw field entry is fetched rather than a typed value. The property is
			' assigned only when the entry exists, is not Nothing, and its Value is neither
			' Nothing nor DBNull.Value.
			If dfi.TryGetValue("RECORDTYPENAME", dataFormFieldValue) then
				If dataFormFieldValue IsNot Nothing Then
					RECORDTYPENAMEObject = dataFormFieldValue.Value
					
					If RECORDTYPENAMEObject IsNot Nothing AndAlso RECORDTYPENAMEObject IsNot DBNull.Value then
						' A String value is cast directly. Any other value goes through Visual
						' Basic's CType conversion to String: a boxed Integer 5 becomes "5", and
						' an object with no conversion throws InvalidCastException.
						If TypeOf RECORDTYPENAMEObject Is System.String Then
							Me.RECORDTYPENAME = CType(RECORDTYPENAMEObject, System.String)
						Else
							Me.RECORDTYPENAME = CType(RECORDTYPENAMEObject, System.String)
						End If
					End If
				End If
			End If 
					
			Dim IMPLEMENTATIONValue As System.String = Nothing
			IMPLEMENTATIONValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("IMPLEMENTATION", IMPLEMENTATIONValue) then
				Me.IMPLEMENTATION = IMPLEMENTATIONValue
			End If
					
			Dim SECURITYUIFOLDERValue As System.String = Nothing
			SECURITYUIFOLDERValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", SECURITYUIFOLDERValue) then
				Me.SECURITYUIFOLDER = SECURITYUIFOLDERValue
			End If
					
			Dim REPLACEMENTSEARCHLISTIDValue As System.Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("REPLACEMENTSEARCHLISTID", REPLACEMENTSEARCHLISTIDValue) then
				Me.REPLACEMENTSEARCHLISTID = REPLACEMENTSEARCHLISTIDValue
			End If
					
			Dim REPLACEMENTSEARCHLISTNAMEValue As System.String = Nothing
			Dim REPLACEMENTSEARCHLISTNAMEObject As Object = Nothing
			
			dataFormFieldValue = Nothing
                        
			' Same raw-entry path as RECORDTYPENAME: entries that are missing, Nothing or DBNull
			' leave REPLACEMENTSEARCHLISTNAME unchanged, and other values are converted with
			' CType.
			If dfi.TryGetValue("REPLACEMENTSEARCHLISTNAME", dataFormFieldValue) then
				If dataFormFieldValue IsNot Nothing Then
					REPLACEMENTSEARCHLISTNAMEObject = dataFormFieldValue.Value
					
					If REPLACEMENTSEARCHLISTNAMEObject IsNot Nothing AndAlso REPLACEMENTSEARCHLISTNAMEObject IsNot DBNull.Value then
						If TypeOf REPLACEMENTSEARCHLISTNAMEObject Is System.String Then
							Me.REPLACEMENTSEARCHLISTNAME = CType(REPLACEMENTSEARCHLISTNAMEObject, System.String)
						Else
							Me.REPLACEMENTSEARCHLISTNAME = CType(REPLACEMENTSEARCHLISTNAMEObject, System.String)
						End If
					End If
				End If
			End If 
					
			Dim INSTALLEDPRODUCTLISTValue As System.String = Nothing
			INSTALLEDPRODUCTLISTValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", INSTALLEDPRODUCTLISTValue) then
				Me.INSTALLEDPRODUCTLIST = INSTALLEDPRODUCTLISTValue
			End If
					
			' INSTALLED is a Boolean?, so a missing field leaves it Nothing instead of the local's
			' default False.
			Dim INSTALLEDValue As System.Boolean = False
			
			If dfi.TryGetValueForPropertyAssignment("INSTALLED", INSTALLEDValue) then
				Me.INSTALLED = INSTALLEDValue
			End If
					
			Dim NAMEValue As System.String = Nothing
			NAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("NAME", NAMEValue) then
				Me.NAME = NAMEValue
			End If
					
			Dim SPECUINAMEValue As System.String = Nothing
			SPECUINAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("SPECUINAME", SPECUINAMEValue) then
				Me.SPECUINAME = SPECUINAMEValue
			End If
					
			Dim UINAMEValue As System.String = Nothing
			UINAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("UINAME", UINAMEValue) then
				Me.UINAME = UINAMEValue
			End If
					
			Dim SYSTEMMODIFIEDON As System.DateTime?
			
		End Sub
		
		''' <summary>
		''' Routes the overridable ViewFormData entry point into the same SetValues that the reply
		''' constructor uses.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		Public Property SYSTEMRECORDID As System.Guid?
			
		Public Property DESCRIPTION As System.String
			
		Public Property AUTHOR As System.String
			
		Public Property DATEADDED As System.DateTime?
			
		Public Property DATECHANGED As System.DateTime?
			
		Public Property RECORDTYPENAME As System.String
			
		Public Property IMPLEMENTATION As System.String
			
		Public Property SECURITYUIFOLDER As System.String
			
		Public Property REPLACEMENTSEARCHLISTID As System.Guid?
			
		Public Property REPLACEMENTSEARCHLISTNAME As System.String
			
		Public Property INSTALLEDPRODUCTLIST As System.String
			
		Public Property INSTALLED As System.Boolean?
			
		Public Property NAME As System.String
			
		Public Property SPECUINAME As System.String
			
		Public Property UINAME As System.String
					
	End Class
End Namespace
