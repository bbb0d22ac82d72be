Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Batch

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchCommitProcessParameterEditForm4Data
	Inherits Eltelix.DorveTec.WebAPI.EditFormData

	#Region "Construction"
	 
	#End Region
	
	#Region "Properties"
	
	Public Property CREATEOUTPUTIDSET As System.Nullable(Of System.Boolean)
	
	Public Property OUTPUTIDSETNAME As System.String
	
	Public Property OVERWRITEOUTPUTIDSET As System.Nullable(Of System.Boolean)
	
	Public Property CREATEEXCEPTIONBATCH As System.Nullable(Of System.Boolean)
	
	Public Property EXCEPTIONBATCHNAME As System.String
	
	Public Property PURGEBATCH As System.Nullable(Of System.Boolean)
	
	Public Property BATCHNUMBER As System.String
	
	Public Property CREATECONTROLREPORT As System.Nullable(Of System.Boolean)
	
	Public Property VALIDATEBATCH As System.Nullable(Of System.Boolean)
	
	Public Property CHECKFORDUPLICATERECORDS As System.Nullable(Of System.Boolean)
	
	Public Property BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS As System.Nullable(Of System.Boolean)
	
	Public Property TOTALSMATCH As System.Nullable(Of System.Boolean)
	
	Public Property INCLUDEEXCEPTIONPREFIX As System.Nullable(Of System.Boolean)
	
	Public Property EXCEPTIONPREFIX As System.String
	
	Public Property ORIGINALBATCHNUMBER As System.String
	
	Public Property EXCEPTIONLEVEL As System.Nullable(Of System.Int32)
	
	Public Property EXCEPTIONBATCHNUMBERCODE As System.Nullable(Of System.Byte)
	
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return BatchCommitProcessParameterEditForm4.SpecId
		End Get
	End Property
	
	#End Region
	 
	#Region "Methods"
	
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return BuildDataFormItemForSave()
	End Function
	
	#End Region

	#Region "Construction" 
	Public Sub New()
		MyBase.New(CStr(Nothing))
	End Sub
	
	Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New(request.RecordID)
		If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub
	
	Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If Not dfi Is Nothing Then
			SetValues(dfi)
		End If
	End Sub
	
	Public Sub New(dataFormItemXml As System.String)
		SetValuesFromDataFormItem(dataFormItemXml)
	End Sub
	#End Region

	#Region "Private Methods"
	Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim oValue As Object = Nothing
		'CREATEOUTPUTIDSET
		Dim oCREATEOUTPUTIDSET As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", oCREATEOUTPUTIDSET) Then CREATEOUTPUTIDSET = oCREATEOUTPUTIDSET
		Dim oOUTPUTIDSETNAME As System.String = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", oOUTPUTIDSETNAME) Then OUTPUTIDSETNAME= oOUTPUTIDSETNAME
		'OVERWRITEOUTPUTIDSET
		Dim oOVERWRITEOUTPUTIDSET As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", oOVERWRITEOUTPUTIDSET) Then OVERWRITEOUTPUTIDSET = oOVERWRITEOUTPUTIDSET
		'CREATEEXCEPTIONBATCH
		Dim oCREATEEXCEPTIONBATCH As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", oCREATEEXCEPTIONBATCH) Then CREATEEXCEPTIONBATCH = oCREATEEXCEPTIONBATCH
		Dim oEXCEPTIONBATCHNAME As System.String = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNAME", oEXCEPTIONBATCHNAME) Then EXCEPTIONBATCHNAME= oEXCEPTIONBATCHNAME
		'PURGEBATCH
		Dim oPURGEBATCH As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PURGEBATCH", oPURGEBATCH) Then PURGEBATCH = oPURGEBATCH
		Dim oBATCHNUMBER As System.String = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", oBATCHNUMBER) Then BATCHNUMBER= oBATCHNUMBER
		'CREATECONTROLREPORT
		Dim oCREATECONTROLREPORT As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", oCREATECONTROLREPORT) Then CREATECONTROLREPORT = oCREATECONTROLREPORT
		'VALIDATEBATCH
		Dim oVALIDATEBATCH As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("VALIDATEBATCH", oVALIDATEBATCH) Then VALIDATEBATCH = oVALIDATEBATCH
		'CHECKFORDUPLICATERECORDS
		Dim oCHECKFORDUPLICATERECORDS As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CHECKFORDUPLICATERECORDS", oCHECKFORDUPLICATERECORDS) Then CHECKFORDUPLICATERECORDS = oCHECKFORDUPLICATERECORDS
		'BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS
		Dim oBATCHSUPPORTSCHECKINGFORDUPLICATERECORDS As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS", oBATCHSUPPORTSCHECKINGFORDUPLICATERECORDS) Then BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS = oBATCHSUPPORTSCHECKINGFORDUPLICATERECORDS
		'TOTALSMATCH
		Dim oTOTALSMATCH As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("TOTALSMATCH", oTOTALSMATCH) Then TOTALSMATCH = oTOTALSMATCH
		'INCLUDEEXCEPTIONPREFIX
		Dim oINCLUDEEXCEPTIONPREFIX As System.Boolean = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INCLUDEEXCEPTIONPREFIX", oINCLUDEEXCEPTIONPREFIX) Then INCLUDEEXCEPTIONPREFIX = oINCLUDEEXCEPTIONPREFIX
		Dim oEXCEPTIONPREFIX As System.String = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("EXCEPTIONPREFIX", oEXCEPTIONPREFIX) Then EXCEPTIONPREFIX= oEXCEPTIONPREFIX
		Dim oORIGINALBATCHNUMBER As System.String = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORIGINALBATCHNUMBER", oORIGINALBATCHNUMBER) Then ORIGINALBATCHNUMBER= oORIGINALBATCHNUMBER
		'EXCEPTIONLEVEL
		Dim oEXCEPTIONLEVEL As System.Int32 = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValue("EXCEPTIONLEVEL", dfv) Then
			If Not dfv Is Nothing Then
				oValue = dfv.Value
				If Not oValue Is Nothing AndAlso oValue IsNot DBNull.Value Then
					If TypeOf oValue Is String Then
						Me.EXCEPTIONLEVEL = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(oValue)
					Else
						Me.EXCEPTIONLEVEL = CType(oValue, Global.System.Nullable(Of System.Int32))
					End If
				End If
			End If
		End If
		'EXCEPTIONBATCHNUMBERCODE
		Dim oEXCEPTIONBATCHNUMBERCODE As System.Byte = Nothing: dfv = Nothing
		oValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNUMBERCODE", oEXCEPTIONBATCHNUMBERCODE) Then EXCEPTIONBATCHNUMBERCODE = oEXCEPTIONBATCHNUMBERCODE
	End Sub
	
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim oValue As Object = Nothing
		#Region "CREATEOUTPUTIDSET"
		oValue = CREATEOUTPUTIDSET
		dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", oValue)
		#End Region
		#Region "OUTPUTIDSETNAME"
		oValue = OUTPUTIDSETNAME
		dfi.SetValueIfNotNull("OUTPUTIDSETNAME", oValue)
		#End Region
		#Region "OVERWRITEOUTPUTIDSET"
		oValue = OVERWRITEOUTPUTIDSET
		dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", oValue)
		#End Region
		#Region "CREATEEXCEPTIONBATCH"
		oValue = CREATEEXCEPTIONBATCH
		dfi.SetValueIfNotNull("CREATEEXCEPTIONBATCH", oValue)
		#End Region
		#Region "EXCEPTIONBATCHNAME"
		oValue = EXCEPTIONBATCHNAME
		dfi.SetValueIfNotNull("EXCEPTIONBATCHNAME", oValue)
		#End Region
		#Region "PURGEBATCH"
		oValue = PURGEBATCH
		dfi.SetValueIfNotNull("PURGEBATCH", oValue)
		#End Region
		#Region "CREATECONTROLREPORT"
		oValue = CREATECONTROLREPORT
		dfi.SetValueIfNotNull("CREATECONTROLREPORT", oValue)
		#End Region
		#Region "VALIDATEBATCH"
		oValue = VALIDATEBATCH
		dfi.SetValueIfNotNull("VALIDATEBATCH", oValue)
		#End Region
		#Region "CHECKFORDUPLICATERECORDS"
		oValue = CHECKFORDUPLICATERECORDS
		dfi.SetValueIfNotNull("CHECKFORDUPLICATERECORDS", oValue)
		#End Region
		#Region "TOTALSMATCH"
		oValue = TOTALSMATCH
		dfi.SetValueIfNotNull("TOTALSMATCH", oValue)
		#End Region
		Return dfi
	End Function
	#End Region

	#Region "Public Methods"
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub
	#End Region
	
End Class

End Namespace
