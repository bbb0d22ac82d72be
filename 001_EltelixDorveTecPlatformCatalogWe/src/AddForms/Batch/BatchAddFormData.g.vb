#Region "Using directives"
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace AddForms.Batch
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            If ((Not (reply) Is Nothing) _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			Me.SetValues(dfi)
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region

		#Region "Properties"

		Private _BATCHNUMBER As String

		Public Property BATCHNUMBER() As String
			Get
				Return Me._BATCHNUMBER
			End Get
			Set(ByVal value As String)
				Me._BATCHNUMBER = value
			End Set
		End Property

		Private _DESCRIPTION As String

		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._DESCRIPTION = value
			End Set
		End Property

		Private _OWNERID As System.Nullable(Of System.Guid)

		Public Property OWNERID() As System.Nullable(Of System.Guid)
			Get
				Return Me._OWNERID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._OWNERID = value
			End Set
		End Property

		Private _BATCHTEMPLATEID As System.Nullable(Of System.Guid)

		Public Property BATCHTEMPLATEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._BATCHTEMPLATEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._BATCHTEMPLATEID = value
			End Set
		End Property

		Private _PROJECTEDNUMBEROFRECORDS As System.Nullable(Of Integer) = 0

		Public Property PROJECTEDNUMBEROFRECORDS() As System.Nullable(Of Integer)
			Get
				Return Me._PROJECTEDNUMBEROFRECORDS
			End Get
			Set(ByVal value As System.Nullable(Of Integer))
				Me._PROJECTEDNUMBEROFRECORDS = value
			End Set
		End Property

		Private _PROJECTEDTOTALAMOUNT As System.Nullable(Of Decimal) = 0

		Public Property PROJECTEDTOTALAMOUNT() As System.Nullable(Of Decimal)
			Get
				Return Me._PROJECTEDTOTALAMOUNT
			End Get
			Set(ByVal value As System.Nullable(Of Decimal))
				Me._PROJECTEDTOTALAMOUNT = value
			End Set
		End Property

		Private _DISPLAYTOTALAMOUNT As System.Nullable(Of Boolean)

		Public Property DISPLAYTOTALAMOUNT() As System.Nullable(Of Boolean)
			Get
				Return Me._DISPLAYTOTALAMOUNT
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				Me._DISPLAYTOTALAMOUNT = value
			End Set
		End Property

		Private _ORIGINATINGBATCHID As System.Nullable(Of System.Guid)

		Public Property ORIGINATINGBATCHID() As System.Nullable(Of System.Guid)
			Get
				Return Me._ORIGINATINGBATCHID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._ORIGINATINGBATCHID = value
			End Set
		End Property

		Private _CREATECUSTOMBATCH As System.Nullable(Of Boolean)

		Public Property CREATECUSTOMBATCH() As System.Nullable(Of Boolean)
			Get
				Return Me._CREATECUSTOMBATCH
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				Me._CREATECUSTOMBATCH = value
			End Set
		End Property

		Private _FORMDEFINITIONXML As String

		Public Property FORMDEFINITIONXML() As String
			Get
				Return Me._FORMDEFINITIONXML
			End Get
			Set(ByVal value As String)
				Me._FORMDEFINITIONXML = value
			End Set
		End Property

		Private _CANCHANGEBATCHNUMBERS As System.Nullable(Of Boolean)

		Public Property CANCHANGEBATCHNUMBERS() As System.Nullable(Of Boolean)
			Get
				Return Me._CANCHANGEBATCHNUMBERS
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				Me._CANCHANGEBATCHNUMBERS = value
			End Set
		End Property

		Private _PROJECTEDTOTALAMOUNTDECIMAL As Decimal

		Public Property PROJECTEDTOTALAMOUNTDECIMAL() As Decimal
			Get
				Return Me._PROJECTEDTOTALAMOUNTDECIMAL
			End Get
			Set(ByVal value As Decimal)
				Me._PROJECTEDTOTALAMOUNTDECIMAL = value
			End Set
		End Property

		Private _AUTOSAVEONROWCHANGE As System.Nullable(Of Boolean) = false

		Public Property AUTOSAVEONROWCHANGE() As System.Nullable(Of Boolean)
			Get
				Return Me._AUTOSAVEONROWCHANGE
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				Me._AUTOSAVEONROWCHANGE = value
			End Set
		End Property

		#End Region

		#Region "Methods"
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return BatchAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim targetValue As Object = Nothing
			Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempGuid As System.Guid = System.Guid.Empty
			Dim tempString As String = Nothing
			Dim tempBoolean As Boolean
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", tempString) Then
				Me.BATCHNUMBER = tempString
			End If
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempString) Then
				Me.DESCRIPTION = tempString
			End If
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("OWNERID", tempGuid) Then
				Me.OWNERID = tempGuid
			End If
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", tempGuid) Then
				Me.BATCHTEMPLATEID = tempGuid
			End If
			targetValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("PROJECTEDNUMBEROFRECORDS", fieldValue) Then
				If (Not (fieldValue) Is Nothing) Then
					targetValue = fieldValue.Value
					If ((Not (targetValue) Is Nothing) _
								AndAlso (targetValue IsNot DBNull.Value)) Then
						If (TypeOf targetValue Is String) Then
							Me.PROJECTEDNUMBEROFRECORDS = DataListUtility.DataListStringValueToInt(CType(targetValue,String))
						Else
							Me.PROJECTEDNUMBEROFRECORDS = CType(targetValue,System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			targetValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("PROJECTEDTOTALAMOUNT", fieldValue) Then
				If (Not (fieldValue) Is Nothing) Then
					targetValue = fieldValue.Value
					If ((Not (targetValue) Is Nothing) _
								AndAlso (targetValue IsNot DBNull.Value)) Then
						If (TypeOf targetValue Is String) Then
							Me.PROJECTEDTOTALAMOUNT = DataListUtility.DataListStringValueToDec(CType(targetValue,String))
						Else
							Me.PROJECTEDTOTALAMOUNT = CType(targetValue,System.Nullable(Of Decimal))
						End If
					End If
				End If
			End If
			tempBoolean = false
			If dfi.TryGetValueForPropertyAssignment("DISPLAYTOTALAMOUNT", tempBoolean) Then
				Me.DISPLAYTOTALAMOUNT = tempBoolean
			End If
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORIGINATINGBATCHID", tempGuid) Then
				Me.ORIGINATINGBATCHID = tempGuid
			End If
			tempBoolean = false
			If dfi.TryGetValueForPropertyAssignment("CREATECUSTOMBATCH", tempBoolean) Then
				Me.CREATECUSTOMBATCH = tempBoolean
			End If
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FORMDEFINITIONXML", tempString) Then
				Me.FORMDEFINITIONXML = tempString
			End If
			tempBoolean = false
			If dfi.TryGetValueForPropertyAssignment("CANCHANGEBATCHNUMBERS", tempBoolean) Then
				Me.CANCHANGEBATCHNUMBERS = tempBoolean
			End If
			targetValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("PROJECTEDTOTALAMOUNTDECIMAL", fieldValue) Then
				If (Not (fieldValue) Is Nothing) Then
					targetValue = fieldValue.Value
					If ((Not (targetValue) Is Nothing) _
								AndAlso (targetValue IsNot DBNull.Value)) Then
						If (TypeOf targetValue Is String) Then
							Me.PROJECTEDTOTALAMOUNTDECIMAL = DataListUtility.DataListStringValueToDec(CType(targetValue,String))
						Else
							Me.PROJECTEDTOTALAMOUNTDECIMAL = CType(targetValue,Decimal)
						End If
					End If
				End If
			End If
			tempBoolean = false
			If dfi.TryGetValueForPropertyAssignment("AUTOSAVEONROWCHANGE", tempBoolean) Then
				Me.AUTOSAVEONROWCHANGE = tempBoolean
			End If
		End Sub
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfiFormData As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim saveValue As Object = Nothing
			saveValue = Me.BATCHNUMBER
			dfiFormData.SetValueIfNotNull("BATCHNUMBER", (saveValue))
			saveValue = Me.DESCRIPTION
			dfiFormData.SetValueIfNotNull("DESCRIPTION", (saveValue))
			saveValue = Me.OWNERID
			dfiFormData.SetValueIfNotNull("OWNERID", (saveValue))
			saveValue = Me.BATCHTEMPLATEID
			dfiFormData.SetValueIfNotNull("BATCHTEMPLATEID", (saveValue))
			saveValue = Me.PROJECTEDNUMBEROFRECORDS
			dfiFormData.SetValueIfNotNull("PROJECTEDNUMBEROFRECORDS", (saveValue))
			saveValue = Me.PROJECTEDTOTALAMOUNT
			dfiFormData.SetValueIfNotNull("PROJECTEDTOTALAMOUNT", (saveValue))
			saveValue = Me.ORIGINATINGBATCHID
			dfiFormData.SetValueIfNotNull("ORIGINATINGBATCHID", (saveValue))
			saveValue = Me.CREATECUSTOMBATCH
			dfiFormData.SetValueIfNotNull("CREATECUSTOMBATCH", (saveValue))
			saveValue = Me.FORMDEFINITIONXML
			dfiFormData.SetValueIfNotNull("FORMDEFINITIONXML", (saveValue))
			saveValue = Me.AUTOSAVEONROWCHANGE
			dfiFormData.SetValueIfNotNull("AUTOSAVEONROWCHANGE", (saveValue))
			Return dfiFormData
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		#End Region

	End Class
End Namespace
