' Pairs a static loader for site records with a data class that holds the site's six editable
' fields. SiteEditForm builds a DataFormLoadRequest for its fixed spec id, sets the record id and
' asks DataFormServices for a SiteEditFormData. That class maps each field by name from the
' returned DataFormItem, and back into a new item for saving. The data class reports
' SiteEditForm.SpecId as its instance id, so both classes share one spec id.
Namespace EditForms.Site
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SiteEditForm
		
		''' <summary>
		''' Fixed spec id, sent with every load request this class creates and returned by
		''' SiteEditFormData.DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a8c96f99-06cd-448b-b58f-4462fd37bf60")
		
		''' <summary>
		''' Private constructor, so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Builds the request for this spec, stamps the record id on it and delegates to the
		''' request overload, so both paths end in the same GetFormData call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As SiteEditFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' A request from CreateLoadRequest carries this form's spec id. The generic call types the
		''' result as SiteEditFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As SiteEditFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of SiteEditFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SiteEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		Private _NAME As String
		Private _SHORTNAME As String
		Private _SITEID As String
		Private _ACRONYM As String
		Private _SITETYPECODEID As Global.System.Nullable(Of System.Guid)
		Private _DESCRIPTION As String
		
		Public Sub New()
			' Passes Nothing as the record id, so an instance built here has no record and all six
			' fields unset.
			MyBase.New(Nothing)
		End Sub
		
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' The record id is taken from the request. Fields are filled only when the reply holds
			' a DataFormItem; otherwise all six stay Nothing.
			MyBase.New(request.RecordID)
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (Not (dfi) Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			' Passes the XML to the base class overload. The DataFormItem override below forwards
			' a parsed item to SetValues.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		
		Public Property SHORTNAME() As String
			Get
				Return _SHORTNAME
			End Get
			Set
				_SHORTNAME = value
			End Set
		End Property
		
		Public Property SITEID() As String
			Get
				Return _SITEID
			End Get
			Set
				_SITEID = value
			End Set
		End Property
		
		Public Property ACRONYM() As String
			Get
				Return _ACRONYM
			End Get
			Set
				_ACRONYM = value
			End Set
		End Property
		
		Public Property SITETYPECODEID() As Global.System.Nullable(Of System.Guid)
			Get
				Return _SITETYPECODEID
			End Get
			Set
				_SITETYPECODEID = value
			End Set
		End Property
		
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SiteEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Each property is set only when its field name is found in the item, so absent fields
		''' leave earlier values in place. Temporaries are reset before each read so that a value
		''' from the previous field cannot leak into the next.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim fv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim enumValue As System.Enum = Nothing
			Dim boolValue As Boolean = Nothing
			Dim guidValue As System.Guid = Nothing
			Dim dateValue As System.DateTime = Nothing
			
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
				Me.NAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SHORTNAME", strValue) Then
				Me.SHORTNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITEID", strValue) Then
				Me.SITEID = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ACRONYM", strValue) Then
				Me.ACRONYM = strValue
			End If
			' A successful read gives a non-null Guid, so SITETYPECODEID stays Nothing only when
			' the item lacks that field.
			guidValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SITETYPECODEID", guidValue) Then
				Me.SITETYPECODEID = guidValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
				Me.DESCRIPTION = strValue
			End If
		End Sub
		
		''' <summary>
		''' Writes the six fields under the names SetValues reads, in the same order. Unset strings
		''' and an unset SITETYPECODEID pass Nothing to SetValueIfNotNull.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing
			val = Me.NAME
			dfi.SetValueIfNotNull("NAME", val)
			val = Me.SHORTNAME
			dfi.SetValueIfNotNull("SHORTNAME", val)
			val = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", val)
			val = Me.ACRONYM
			dfi.SetValueIfNotNull("ACRONYM", val)
			val = Me.SITETYPECODEID
			dfi.SetValueIfNotNull("SITETYPECODEID", val)
			val = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", val)
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
