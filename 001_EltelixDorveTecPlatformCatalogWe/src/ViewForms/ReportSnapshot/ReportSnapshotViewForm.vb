' Loads one report snapshot record through the data form service and maps the returned fields onto
' a typed object. ReportSnapshotViewForm holds the form's fixed spec id and builds the load
' request. Its record-id LoadData checks the id, sets it on that request and passes the request to
' the other overload, which asks DataFormServices for a ReportSnapshotViewFormData. The data class
' fills NAME, DESCRIPTION, HISTORYID and REPORTCATALOGID from a DataFormItem in SetValues, and
' leaves a property unset when the item does not yield a value for it.
#Region "Using directives"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace ViewForms.ReportSnapshot

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ReportSnapshotViewForm
		''' <summary>
		''' Private so the class cannot be instantiated; every member is Shared and is reached
		''' through the type name.
		''' </summary>
		Private Sub New()
		End Sub		
		
		Private Shared ReadOnly _specId As Guid = New Guid("75a52d7d-b5d4-4ff3-a708-374243fa264c")
		
		Public Shared ReadOnly Property SpecId() As system.guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' The id is checked before any request is built, so the request only ever carries an id
		''' that has passed DataFormServices.ValidateRecordId.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As ReportSnapshotViewFormData
			DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function
        
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ReportSnapshotViewFormData
            Return DataFormServices.GetFormData(Of ReportSnapshotViewFormData)(provider, request)
        End Function
        
    End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ReportSnapshotViewFormData
		Inherits ViewFormData

		Public Sub New()
					End Sub

		''' <summary>
		''' If the reply is Nothing or has no DataFormItem, no field is read and every property
		''' stays Nothing.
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
				Return ReportSnapshotViewForm.SpecId
			End Get
		End Property
		
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim specValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			Dim NAMEValue As System.String = Nothing
			NAMEValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("NAME", NAMEValue) then
				Me.NAME = NAMEValue
			End If
					
			Dim DESCRIPTIONValue As System.String = Nothing
			DESCRIPTIONValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", DESCRIPTIONValue) then
				Me.DESCRIPTION = DESCRIPTIONValue
			End If
					
			Dim HISTORYIDValue As System.String = Nothing
			HISTORYIDValue = Nothing
            
			If dfi.TryGetValueForPropertyAssignment("HISTORYID", HISTORYIDValue) then
				Me.HISTORYID = HISTORYIDValue
			End If
					
			' The local starts at Guid.Empty, but the nullable REPORTCATALOGID is assigned only
			' when the lookup returns True. A missing field therefore leaves the property as
			' Nothing rather than Guid.Empty.
			Dim REPORTCATALOGIDValue As System.Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("REPORTCATALOGID", REPORTCATALOGIDValue) then
				Me.REPORTCATALOGID = REPORTCATALOGIDValue
			End If
					
			Dim SYSTEMMODIFIEDON As System.DateTime?
			
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		Public Property NAME As System.String
			
		Public Property DESCRIPTION As System.String
			
		Public Property HISTORYID As System.String
			
		Public Property REPORTCATALOGID As System.Guid?
					
	End Class
End Namespace
