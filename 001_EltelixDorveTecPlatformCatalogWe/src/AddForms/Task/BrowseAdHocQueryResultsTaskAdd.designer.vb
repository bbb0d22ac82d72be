Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Task
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BrowseAdHocQueryResultsTaskAddData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		Private _TASKSPECXML As String
		
		Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
		
		Private _QUERYRECORDTYPEID As System.Nullable(Of System.Guid)
				
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property TASKSPECXML() As String
			Get
				Return Me._TASKSPECXML
			End Get
			Set
				Me._TASKSPECXML = value
			End Set
		End Property
		
		Public Property QUERYRECORDTYPEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._QUERYRECORDTYPEID
			End Get
			Set
				Me._QUERYRECORDTYPEID = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return BrowseAdHocQueryResultsTaskAdd.SpecId
			End Get
		End Property
				
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim objLF As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strLF As String = Nothing
			Dim guidLF As System.Guid
			Dim dateLF As System.Nullable(Of DateTime)
			
			strLF = Nothing
			If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", strLF) Then
				Me.TASKSPECXML = strLF
			End If
			
			objLF = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SYSTEMROLELIST", dffv) Then
				If (Not (dffv) Is Nothing) Then
					objLF = dffv.Value
					If (Not (objLF) Is Nothing) AndAlso (Not (objLF) Is System.DBNull.Value) Then
						objLF = objLF.Items
						If (Not (objLF) Is Nothing) Then
							Dim list As System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM) = New System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM)
							For Each sdi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objLF,System.Collections.IEnumerable)
								Dim listItem As SYSTEMROLELIST_DATAITEM = New SYSTEMROLELIST_DATAITEM
								listItem.SetValues(sdi)
								list.Add(listItem)
							Next
							objLF = list.ToArray
							Me.SYSTEMROLELIST = CType(objLF,SYSTEMROLELIST_DATAITEM())
						End If
					End If
				End If
			End If
			
			guidLF = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYRECORDTYPEID", guidLF) Then
				Me.QUERYRECORDTYPEID = guidLF
			End If
			
		End Sub
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			
			Dim objLF As Object = Nothing
			
			objLF = Me.TASKSPECXML
			dfi.SetValueIfNotNull("TASKSPECXML", objLF)
			objLF = Me.SYSTEMROLELIST
			If (Not (objLF) Is Nothing) AndAlso (Not (objLF) Is System.DBNull.Value) Then
				Dim dfil As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each sdi As SYSTEMROLELIST_DATAITEM In CType(objLF,System.Collections.IEnumerable)
					Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = sdi.BuildDataFormItemForSave
					dfil.Add(dfiSub)
				Next
				objLF = dfil.ToArray
			End If
			dfi.SetValueIfNotNull("SYSTEMROLELIST", objLF)
			
			Return dfi
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
    Public NotInheritable Class SYSTEMROLELIST_DATAITEM
    	
    		Private _ID As System.Nullable(Of System.Guid)
    		
    		Private _NAME As String
    		
    		Private _SYSTEMROLEID As System.Nullable(Of System.Guid)
    		
    		Private _GRANTORDENY As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
    		
    		Private _DISPLAYONHOMEPAGE As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
    		
    		Public Sub New()
    			MyBase.New
    		End Sub
    		
    		Public Property ID() As System.Nullable(Of System.Guid)
    			Get
    				Return Me._ID
    			End Get
    			Set
    				Me._ID = value
    			End Set
    		End Property
    		
    		Public Property NAME() As String
    			Get
    				Return Me._NAME
    			End Get
    			Set
    				Me._NAME = value
    			End Set
    		End Property
    		
    		Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
    			Get
    				Return Me._SYSTEMROLEID
    			End Get
    			Set
    				Me._SYSTEMROLEID = value
    			End Set
    		End Property
    		
    		Public Property GRANTORDENY() As System.Nullable(Of Boolean)
    			Get
    				Return Me._GRANTORDENY
    			End Get
    			Set
    				Me._GRANTORDENY = value
    			End Set
    		End Property
    		
    		Public Property DISPLAYONHOMEPAGE() As System.Nullable(Of Boolean)
    			Get
    				Return Me._DISPLAYONHOMEPAGE
    			End Get
    			Set
    				Me._DISPLAYONHOMEPAGE = value
    			End Set
    		End Property
    		
    		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    			Dim objLF As Object = Nothing
    			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    			Dim strLF As String = Nothing
    			Dim guidLF As System.Guid
    			Dim boolLF As Boolean
    			Dim moneyLF As System.Nullable(Of Decimal)
    			Dim dateLF As System.Nullable(Of DateTime)
    			
    			guidLF = System.Guid.Empty
    			If dfi.TryGetValueForPropertyAssignment("ID", guidLF) Then
    				Me.ID = guidLF
    			End If
    			
    			strLF = Nothing
    			If dfi.TryGetValueForPropertyAssignment("NAME", strLF) Then
    				Me.NAME = strLF
    			End If
    			
    			guidLF = System.Guid.Empty
    			If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidLF) Then
    				Me.SYSTEMROLEID = guidLF
    			End If
    			
    			boolLF = false
    			If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", boolLF) Then
    				Me.GRANTORDENY = boolLF
    			End If
    			
    			boolLF = false
    			If dfi.TryGetValueForPropertyAssignment("DISPLAYONHOMEPAGE", boolLF) Then
    				Me.DISPLAYONHOMEPAGE = boolLF
    			End If
    			
    		End Sub
    		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    			
    			Dim objLF As Object = Nothing
    			
    			objLF = Me.ID
    			dfi.SetValueIfNotNull("ID", objLF)
    			objLF = Me.SYSTEMROLEID
    			dfi.SetValueIfNotNull("SYSTEMROLEID", objLF)
    			objLF = Me.DISPLAYONHOMEPAGE
    			dfi.SetValueIfNotNull("DISPLAYONHOMEPAGE", objLF)
    			
    			Return dfi
    		End Function
    End Class
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BrowseSmartQueryResultsTaskAdd
		
		Private Sub New()
			MyBase.New
		End Sub
				
		Private Shared ReadOnly _specId As System.Guid
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return BrowseSmartQueryResultsTaskAdd._specId
			End Get
		End Property
				
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, BrowseSmartQueryResultsTaskAdd._specId)
		End Function
				
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As BrowseSmartQueryResultsTaskAddData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = BrowseSmartQueryResultsTaskAdd.CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return BrowseSmartQueryResultsTaskAdd.LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BrowseSmartQueryResultsTaskAddData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BrowseSmartQueryResultsTaskAddData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BrowseSmartQueryResultsTaskAddData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		Private _TASKSPECXML As String
		
		Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
		
		Private _QUERYRECORDTYPEID As System.Nullable(Of System.Guid)
				
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property TASKSPECXML() As String
			Get
				Return Me._TASKSPECXML
			End Get
			Set
				Me._TASKSPECXML = value
			End Set
		End Property
		
		Public Property QUERYRECORDTYPEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._QUERYRECORDTYPEID
			End Get
			Set
				Me._QUERYRECORDTYPEID = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return BrowseSmartQueryResultsTaskAdd.SpecId
			End Get
		End Property
				
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim objLF As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strLF As String = Nothing
			Dim guidLF As System.Guid
			Dim dateLF As System.Nullable(Of DateTime)
			
			strLF = Nothing
			If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", strLF) Then
				Me.TASKSPECXML = strLF
			End If
			
			objLF = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SYSTEMROLELIST", dffv) Then
				If (Not (dffv) Is Nothing) Then
					objLF = dffv.Value
					If (Not (objLF) Is Nothing) AndAlso (Not (objLF) Is System.DBNull.Value) Then
						objLF = objLF.Items
						If (Not (objLF) Is Nothing) Then
							Dim list As System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM) = New System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM)
							For Each sdi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objLF,System.Collections.IEnumerable)
								Dim listItem As SYSTEMROLELIST_DATAITEM = New SYSTEMROLELIST_DATAITEM
								listItem.SetValues(sdi)
								list.Add(listItem)
							Next
							objLF = list.ToArray
							Me.SYSTEMROLELIST = CType(objLF,SYSTEMROLELIST_DATAITEM())
						End If
					End If
				End If
			End If
			
			guidLF = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYRECORDTYPEID", guidLF) Then
				Me.QUERYRECORDTYPEID = guidLF
			End If
			
		End Sub
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			
			Dim objLF As Object = Nothing
			
			objLF = Me.TASKSPECXML
			dfi.SetValueIfNotNull("TASKSPECXML", objLF)
			objLF = Me.SYSTEMROLELIST
			If (Not (objLF) Is Nothing) AndAlso (Not (objLF) Is System.DBNull.Value) Then
				Dim dfil As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each sdi As SYSTEMROLELIST_DATAITEM In CType(objLF,System.Collections.IEnumerable)
					Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = sdi.BuildDataFormItemForSave
					dfil.Add(dfiSub)
				Next
				objLF = dfil.ToArray
			End If
			dfi.SetValueIfNotNull("SYSTEMROLELIST", objLF)
			
			Return dfi
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
    Public NotInheritable Class SYSTEMROLELIST_DATAITEM
    	
    		Private _NAME As String
    		
    		Private _SYSTEMROLEID As System.Nullable(Of System.Guid)
    		
    		Public Sub New()
    			MyBase.New
    		End Sub
    		
    		Public Property NAME() As String
    			Get
    				Return Me._NAME
    			End Get
    			Set
    				Me._NAME = value
    			End Set
    		End Property
    		
    		Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
    			Get
    				Return Me._SYSTEMROLEID
    			End Get
    			Set
    				Me._SYSTEMROLEID = value
    			End Set
    		End Property
    		
    		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    			Dim objLF As Object = Nothing
    			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    			Dim strLF As String = Nothing
    			Dim guidLF As System.Guid
    			Dim boolLF As Boolean
    			Dim moneyLF As System.Nullable(Of Decimal)
    			Dim dateLF As System.Nullable(Of DateTime)
    			
    			strLF = Nothing
    			If dfi.TryGetValueForPropertyAssignment("NAME", strLF) Then
    				Me.NAME = strLF
    			End If
    			
    			guidLF = System.Guid.Empty
    			If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidLF) Then
    				Me.SYSTEMROLEID = guidLF
    			End If
    			
    		End Sub
    		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    			
    			Dim objLF As Object = Nothing
    			
    			objLF = Me.SYSTEMROLEID
    			dfi.SetValueIfNotNull("SYSTEMROLEID", objLF)
    			
    			Return dfi
    		End Function
    End Class
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ReportTaskAdd
		
		Private Sub New()
			MyBase.New
		End Sub
				
		Private Shared ReadOnly _specId As System.Guid
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return ReportTaskAdd._specId
			End Get
		End Property
				
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ReportTaskAdd._specId)
		End Function
				
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportTaskAddData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ReportTaskAdd.CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return ReportTaskAdd.LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ReportTaskAddData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ReportTaskAddData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ReportTaskAddData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		Private _NAME As String
		
		Private _DESCRIPTION As String
		
		Private _TASKGROUP As String
		
		Private _FUNCTIONALAREAID As System.Nullable(Of System.Guid)
		
		Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
				
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set
				Me._NAME = value
			End Set
		End Property
		
		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set
				Me._DESCRIPTION = value
			End Set
		End Property
		
		Public Property TASKGROUP() As String
			Get
				Return Me._TASKGROUP
			End Get
			Set
				Me._TASKGROUP = value
			End Set
		End Property
		
		Public Property FUNCTIONALAREAID() As System.Nullable(Of System.Guid)
			Get
				Return Me._FUNCTIONALAREAID
			End Get
			Set
				Me._FUNCTIONALAREAID = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ReportTaskAdd.SpecId
			End Get
		End Property
				
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim objLF As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strLF As String = Nothing
			Dim guidLF As System.Guid
			Dim dateLF As System.Nullable(Of DateTime)
			
			strLF = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", strLF) Then
				Me.NAME = strLF
			End If
			
			strLF = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strLF) Then
				Me.DESCRIPTION = strLF
			End If
			
			strLF = Nothing
			If dfi.TryGetValueForPropertyAssignment("TASKGROUP", strLF) Then
				Me.TASKGROUP = strLF
			End If
			
			guidLF = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("FUNCTIONALAREAID", guidLF) Then
				Me.FUNCTIONALAREAID = guidLF
			End If
			
			objLF = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SYSTEMROLELIST", dffv) Then
				If (Not (dffv) Is Nothing) Then
					objLF = dffv.Value
					If (Not (objLF) Is Nothing) AndAlso (Not (objLF) Is System.DBNull.Value) Then
						objLF = objLF.Items
						If (Not (objLF) Is Nothing) Then
							Dim list As System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM) = New System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM)
							For Each sdi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(objLF,System.Collections.IEnumerable)
								Dim listItem As SYSTEMROLELIST_DATAITEM = New SYSTEMROLELIST_DATAITEM
								listItem.SetValues(sdi)
								list.Add(listItem)
							Next
							objLF = list.ToArray
							Me.SYSTEMROLELIST = CType(objLF,SYSTEMROLELIST_DATAITEM())
						End If
					End If
				End If
			End If
			
		End Sub
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			
			Dim objLF As Object = Nothing
			
			objLF = Me.NAME
			dfi.SetValueIfNotNull("NAME", objLF)
			objLF = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", objLF)
			objLF = Me.TASKGROUP
			dfi.SetValueIfNotNull("TASKGROUP", objLF)
			objLF = Me.FUNCTIONALAREAID
			dfi.SetValueIfNotNull("FUNCTIONALAREAID", objLF)
			objLF = Me.SYSTEMROLELIST
			If (Not (objLF) Is Nothing) AndAlso (Not (objLF) Is System.DBNull.Value) Then
				Dim dfil As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each sdi As SYSTEMROLELIST_DATAITEM In CType(objLF,System.Collections.IEnumerable)
					Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = sdi.BuildDataFormItemForSave
					dfil.Add(dfiSub)
				Next
				objLF = dfil.ToArray
			End If
			dfi.SetValueIfNotNull("SYSTEMROLELIST", objLF)
			
			Return dfi
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
    Public NotInheritable Class SYSTEMROLELIST_DATAITEM
    	
    		Private _ID As System.Nullable(Of System.Guid)
    		
    		Private _NAME As String
    		
    		Private _SYSTEMROLEID As System.Nullable(Of System.Guid)
    		
    		Private _GRANTORDENY As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
    		
    		Private _DISPLAYONHOMEPAGE As System.Nullable(Of Boolean) = CType(false,System.Nullable(Of Boolean))
    		
    		Public Sub New()
    			MyBase.New
    		End Sub
    		
    		Public Property ID() As System.Nullable(Of System.Guid)
    			Get
    				Return Me._ID
    			End Get
    			Set
    				Me._ID = value
    			End Set
    		End Property
    		
    		Public Property NAME() As String
    			Get
    				Return Me._NAME
    			End Get
    			Set
    				Me._NAME = value
    			End Set
    		End Property
    		
    		Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
    			Get
    				Return Me._SYSTEMROLEID
    			End Get
    			Set
    				Me._SYSTEMROLEID = value
    			End Set
    		End Property
    		
    		Public Property GRANTORDENY() As System.Nullable(Of Boolean)
    			Get
    				Return Me._GRANTORDENY
    			End Get
    			Set
    				Me._GRANTORDENY = value
    			End Set
    		End Property
    		
    		Public Property DISPLAYONHOMEPAGE() As System.Nullable(Of Boolean)
    			Get
    				Return Me._DISPLAYONHOMEPAGE
    			End Get
    			Set
    				Me._DISPLAYONHOMEPAGE = value
    			End Set
    		End Property
    		
    		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    			Dim objLF As Object = Nothing
    			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    			Dim strLF As String = Nothing
    			Dim guidLF As System.Guid
    			Dim boolLF As Boolean
    			Dim moneyLF As System.Nullable(Of Decimal)
    			Dim dateLF As System.Nullable(Of DateTime)
    			
    			guidLF = System.Guid.Empty
    			If dfi.TryGetValueForPropertyAssignment("ID", guidLF) Then
    				Me.ID = guidLF
    			End If
    			
    			strLF = Nothing
    			If dfi.TryGetValueForPropertyAssignment("NAME", strLF) Then
    				Me.NAME = strLF
    			End If
    			
    			guidLF = System.Guid.Empty
    			If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidLF) Then
    				Me.SYSTEMROLEID = guidLF
    			End If
    			
    			boolLF = false
    			If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", boolLF) Then
    				Me.GRANTORDENY = boolLF
    			End If
    			
    			boolLF = false
    			If dfi.TryGetValueForPropertyAssignment("DISPLAYONHOMEPAGE", boolLF) Then
    				Me.DISPLAYONHOMEPAGE = boolLF
    			End If
    			
    		End Sub
    		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    			
    			Dim objLF As Object = Nothing
    			
    			objLF = Me.ID
    			dfi.SetValueIfNotNull("ID", objLF)
    			objLF = Me.SYSTEMROLEID
    			dfi.SetValueIfNotNull("SYSTEMROLEID", objLF)
    			objLF = Me.DISPLAYONHOMEPAGE
    			dfi.SetValueIfNotNull("DISPLAYONHOMEPAGE", objLF)
    			
    			Return dfi
    		End Function
    End Class
	End Class
	
End Namespace
