' Wraps two site-adding forms: one standalone, and one loaded against a context record. Each form
' has a static class and a data class. The static class builds a load request keyed by its shared
' spec ID and asks DataFormServices for a typed data object. The data class copies fields between
' its properties and a DataFormItem. The hierarchy form differs in two ways: it writes a context
' record ID onto the request before submitting it, and it reads a parent site name that it never
' writes back. A caller gets an object from LoadData, edits its properties, and calls
' ToDataFormItem to turn it back into an item.
Namespace AddForms.Site
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SiteAddForm
		
		'private backing field to hold the ID
		Private Shared ReadOnly _specId As Guid
		
		#Region "Constructors"
		
		Private Sub New()
			'all members are shared, default constructor disabled.
		End Sub
		#End Region
		
		#Region "Properties"
		
		''' <summary>
		''' CreateLoadRequest and SiteAddFormData.DataFormInstanceID both read this shared field, so
		''' the request and the data object report the same form ID.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		#End Region
		
		#Region "Request"
		
		''' <summary>
		''' Passes this form's spec ID to DataFormServices.CreateDataFormLoadRequest. The caller can
		''' adjust the returned request before handing it to the two-argument LoadData.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		#End Region
		
		#Region "LoadData"
		
		''' <summary>
		''' Builds the default request and delegates to the overload below, so both routes end in
		''' the same GetFormData call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As SiteAddFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = SiteAddForm.CreateLoadRequest(provider)
			Return SiteAddForm.LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As SiteAddFormData
			' GetFormData is given SiteAddFormData as its type argument, so the reply comes back
			' already typed to this form's data class.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of SiteAddFormData)(provider, request)
		End Function
		
		#End Region
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SiteAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Constructors"
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' A null reply, or one without a DataFormItem, leaves every property Nothing, because
		''' SetValues is then never called.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((reply Is Nothing)  _
						= False) Then
				If ((reply.DataFormItem Is Nothing)  _
							= False) Then
					Me.SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		''' <summary>
		''' The XML text goes through the inherited string overload of SetValuesFromDataFormItem,
		''' not directly to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		
		Public Property NAME() As String
		
		Public Property SHORTNAME() As String
		
		Public Property SITEID() As String
		
		Public Property ACRONYM() As String
		
		''' <summary>
		''' Stays Nothing when the loaded item lacks SITETYPECODEID; a successful lookup always
		''' gives it a value.
		''' </summary>
		Public Property SITETYPECODEID() As System.Nullable(Of Guid)
		
		Public Property DESCRIPTION() As String
		#End Region
		
		#Region "Overrides"
		
		''' <summary>
		''' Returns SiteAddForm's spec ID, which ties this data object to the same form its load
		''' request was built for.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SiteAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		#End Region
		
		#Region "Methods"
		
		''' <summary>
		''' Returns without change on a null item. For example, an item holding only NAME and
		''' ACRONYM sets just those two properties, and SHORTNAME, SITEID, SITETYPECODEID and
		''' DESCRIPTION keep whatever they held before.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			
			Dim propval_string As String
			Dim propval_guid As Guid
			
			'Begin property assignment for control 'NAME'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", propval_string) Then
				
				Me.NAME = propval_string
			End If
			
			'Begin property assignment for control 'SHORTNAME'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("SHORTNAME", propval_string) Then
				
				Me.SHORTNAME = propval_string
			End If
			
			'Begin property assignment for control 'SITEID'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITEID", propval_string) Then
				
				Me.SITEID = propval_string
			End If
			
			'Begin property assignment for control 'ACRONYM'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("ACRONYM", propval_string) Then
				
				Me.ACRONYM = propval_string
			End If
			
			'Begin property assignment for control 'SITETYPECODEID'
			propval_guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITETYPECODEID", propval_guid) Then
				
				Me.SITETYPECODEID = propval_guid
			End If
			
			'Begin property assignment for control 'DESCRIPTION'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", propval_string) Then
				
				Me.DESCRIPTION = propval_string
			End If
			
		End Sub
		
		''' <summary>
		''' Writes the six fields in the order SetValues reads them. Each goes in as Object, so an
		''' unset SITETYPECODEID boxes to Nothing and a set one to a plain Guid.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			
			Dim propval As Object = Nothing
			
			propval = Me.NAME
			dfi.SetValueIfNotNull("NAME", propval)
			
			propval = Me.SHORTNAME
			dfi.SetValueIfNotNull("SHORTNAME", propval)
			
			propval = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", propval)
			
			propval = Me.ACRONYM
			dfi.SetValueIfNotNull("ACRONYM", propval)
			
			propval = Me.SITETYPECODEID
			dfi.SetValueIfNotNull("SITETYPECODEID", propval)
			
			propval = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", propval)
			
			Return dfi
		End Function
		
		''' <summary>
		''' Sends the base-class item path into SetValues, so the null check there also covers this
		''' entry point.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		#End Region
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SiteHierarchyAddForm
		
		'private backing field to hold the ID
		Private Shared ReadOnly _specId As Guid
		
		#Region "Constructors"
		
		Private Sub New()
			'all members are shared, default constructor disabled.
		End Sub
		#End Region
		
		#Region "Properties"
		
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		#End Region
		
		#Region "Request"
		
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			'create the dataformloadrequest using CreateDataFormLoadRequest.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		#End Region
		
		#Region "LoadData"
		
		''' <summary>
		''' Stamping contextRecordId on the request makes the load run against that record. This is
		''' the only step that differs from SiteAddForm.LoadData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As SiteHierarchyAddFormData
			'instantiate a standard request
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = SiteHierarchyAddForm.CreateLoadRequest(provider)
			'set the context record id
			request.ContextRecordID = contextRecordId
			Return SiteHierarchyAddForm.LoadData(provider, request)
		End Function
		
		''' <summary>
		''' This overload does not set a context. Whatever ContextRecordID the caller left on the
		''' request is what GetFormData receives.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As SiteHierarchyAddFormData
			'submit the data form load request
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of SiteHierarchyAddFormData)(provider, request)
		End Function
		
		#End Region
	End Class
	
	''' <summary>
	''' Carries the same six editable fields as SiteAddFormData, plus PARENTSITENAME, which is read
	''' from the loaded item.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SiteHierarchyAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Constructors"
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((reply Is Nothing)  _
						= False) Then
				If ((reply.DataFormItem Is Nothing)  _
							= False) Then
					Me.SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		
		Public Property NAME() As String
		
		Public Property SHORTNAME() As String
		
		Public Property SITEID() As String
		
		Public Property ACRONYM() As String
		
		Public Property SITETYPECODEID() As System.Nullable(Of Guid)
		
		Public Property DESCRIPTION() As String
		
		#End Region
		
		#Region "Strongly typed context properties"
		
		''' <summary>
		''' SetValues fills this, but BuildDataFormItemForSave leaves it out, so it does not return
		''' through ToDataFormItem.
		''' </summary>
		Public Property PARENTSITENAME() As String
		#End Region
		
		#Region "Overrides"
		
		''' <summary>
		''' Reports SiteHierarchyAddForm's spec ID rather than SiteAddForm's, tying this object to
		''' the hierarchy form's requests.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SiteHierarchyAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		#End Region
		
		#Region "Methods"
		
		''' <summary>
		''' Reads the same six fields as SiteAddFormData.SetValues, then PARENTSITENAME. A field
		''' missing from the item leaves its property as it was.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			
			Dim propval_string As String
			Dim propval_guid As Guid
			
			'Begin property assignment for control 'NAME'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", propval_string) Then
				
				Me.NAME = propval_string
			End If
			
			'Begin property assignment for control 'SHORTNAME'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("SHORTNAME", propval_string) Then
				
				Me.SHORTNAME = propval_string
			End If
			
			'Begin property assignment for control 'SITEID'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITEID", propval_string) Then
				
				Me.SITEID = propval_string
			End If
			
			'Begin property assignment for control 'ACRONYM'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("ACRONYM", propval_string) Then
				
				Me.ACRONYM = propval_string
			End If
			
			'Begin property assignment for control 'SITETYPECODEID'
			propval_guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITETYPECODEID", propval_guid) Then
				
				Me.SITETYPECODEID = propval_guid
			End If
			
			'Begin property assignment for control 'DESCRIPTION'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", propval_string) Then
				
				Me.DESCRIPTION = propval_string
			End If
			
			'Begin property assignment for control 'PARENTSITENAME'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("PARENTSITENAME", propval_string) Then
				
				Me.PARENTSITENAME = propval_string
			End If
			
		End Sub
		
		''' <summary>
		''' Writes six fields and omits PARENTSITENAME. An object loaded with seven fields therefore
		''' produces an item with at most six.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			
			Dim propval As Object = Nothing
			
			propval = Me.NAME
			dfi.SetValueIfNotNull("NAME", propval)
			
			propval = Me.SHORTNAME
			dfi.SetValueIfNotNull("SHORTNAME", propval)
			
			propval = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", propval)
			
			propval = Me.ACRONYM
			dfi.SetValueIfNotNull("ACRONYM", propval)
			
			propval = Me.SITETYPECODEID
			dfi.SetValueIfNotNull("SITETYPECODEID", propval)
			
			propval = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", propval)
			
			Return dfi
		End Function
		
		''' <summary>
		''' Routes the base-class item path into SetValues, so a null item is ignored here as well.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		#End Region
	End Class
End Namespace
