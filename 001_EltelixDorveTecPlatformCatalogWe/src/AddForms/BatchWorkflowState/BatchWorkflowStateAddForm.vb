Option Strict Off
Option Explicit On

Imports System.Diagnostics.CodeAnalysis

Namespace AddForms.BatchWorkflowState
''' <summary>Wrapper for the BatchWorkflowStateAddForm DataForm, which provides strongly-typed properties for inspecting and setting values</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStateAddForm

	Public Shared ReadOnly Property SpecId As System.Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' This id ties the wrapper to one form definition. DataFormInstanceID returns it, so load and
	''' save name the same form.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("{006e25e6-02fe-476e-a54f-188a6d06f810}")

	Private Sub New()
	End Sub

	''' <summary>Create a DataFormLoadRequest that defines the context for loading values for the form</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>Load a BatchWorkflowStateAddFormData instance with values appropriate for the current request context</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowStateAddFormData
		Dim request = CreateLoadRequest(provider)
		' The context record is placed on the request before loading. Callers of the two-argument
		' overload must set it themselves.
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	''' <summary>Load a BatchWorkflowStateAddFormData instance with values appropriate for the current request context</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	''' <param name="request">The DataFormLoadRequest instance to use when loading the form.</param>
	''' <remarks>The request's DataFormInstanceId property must match the DataFormInstanceId of the form</remarks>
	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchWorkflowStateAddFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchWorkflowStateAddFormData)(provider, request)
	End Function


End Class

''' <summary>Provides strongly-typed properties for inspecting and setting values on the BatchWorkflowStateAddForm DataForm</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStateAddFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>Create a new instance of BatchWorkflowStateAddFormData</summary>
	Public Sub New()
		MyBase.New
	End Sub


	#End Region
	Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New
		If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>Create a new instance of BatchWorkflowStateAddFormData initialized from a DataFormItem</summary>
	''' <param name="dfi">The DataFormItem to initialize the new BatchWorkflowStateAddFormData instance</param>
	Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		MyBase.New
		Me.SetValues(dfi)
	End Sub

	#End Region
	Public Sub New(dataFormItemXml As String)
		MyBase.New()
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Private _NAME As String
	Public Property NAME As String
		Get
			Return Me._NAME
		End Get
		Set(value As String)
			Me._NAME = value
		End Set
	End Property

	''' <summary>
	''' New instances start with these flags False, ALLOWEDIT True and OVERDUEIN 0. Because these
	''' nullables hold values rather than Nothing, a freshly built instance sends all five on save.
	''' For example, an untouched instance saves ALLOWEDIT=True and OVERDUEIN=0. Set one to Nothing
	''' to leave it out.
	''' </summary>
	Private _ALLOWCOMMIT As System.Nullable(Of Boolean) = False
	Public Property ALLOWCOMMIT As System.Nullable(Of Boolean)
		Get
			Return Me._ALLOWCOMMIT
		End Get
		Set(value As System.Nullable(Of Boolean))
			Me._ALLOWCOMMIT = value
		End Set
	End Property

	Private _ENFORCETOTALMATCHING As System.Nullable(Of Boolean) = False
	Public Property ENFORCETOTALMATCHING As System.Nullable(Of Boolean)
		Get
			Return Me._ENFORCETOTALMATCHING
		End Get
		Set(value As System.Nullable(Of Boolean))
			Me._ENFORCETOTALMATCHING = value
		End Set
	End Property

	Private _ISINITIALSTATE As System.Nullable(Of Boolean) = False
	Public Property ISINITIALSTATE As System.Nullable(Of Boolean)
		Get
			Return Me._ISINITIALSTATE
		End Get
		Set(value As System.Nullable(Of Boolean))
			Me._ISINITIALSTATE = value
		End Set
	End Property

	''' <summary>
	''' This is the only flag that defaults to True.
	''' </summary>
	Private _ALLOWEDIT As System.Nullable(Of Boolean) = True
	Public Property ALLOWEDIT As System.Nullable(Of Boolean)
		Get
			Return Me._ALLOWEDIT
		End Get
		Set(value As System.Nullable(Of Boolean))
			Me._ALLOWEDIT = value
		End Set
	End Property

	''' <summary>
	''' Byte limits this to 0 through 255.
	''' </summary>
	Private _OVERDUEIN As System.Nullable(Of Byte) = 0
	Public Property OVERDUEIN As System.Nullable(Of Byte)
		Get
			Return Me._OVERDUEIN
		End Get
		Set(value As System.Nullable(Of Byte))
			Me._OVERDUEIN = value
		End Set
	End Property

	''' <summary>
	''' This is a public field, not a property. Nothing leaves PERMISSIONS out of the save, while an
	''' empty array is sent as an empty list.
	''' </summary>
	Public PERMISSIONS As BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM()

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>The unique name of the form, which must equal BatchWorkflowStateAddForm.SpecId</summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return BatchWorkflowStateAddForm.SpecId
		End Get
	End Property


	#End Region
	''' <summary>Build a DataFormItem instance from the values in the current BatchWorkflowStateAddFormData instance</summary>
	''' <remarks>Only values that should be changed are added to the DataFormItem values collection, which can then be passed as a parameter to DorveTecWebServiceProxy.DataFormSave</remarks>
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

	Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then
			Exit Sub
		End If
		Dim itemValue As Object = Nothing
		Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim sValue As String = Nothing
		Dim byValue As Byte
		Dim blValue As Boolean
		Dim nVal As System.DateTime?
		' begin property group for NAME
		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", sValue) Then
			Me.NAME = sValue
		End If
		' Each flag is reset before its lookup and assigned only on success. Fields missing from
		' the item keep their constructor defaults, so ALLOWEDIT stays True.
		blValue = False
		If dfi.TryGetValueForPropertyAssignment("ALLOWCOMMIT", blValue) Then
			Me.ALLOWCOMMIT = blValue
		End If
		blValue = False
		If dfi.TryGetValueForPropertyAssignment("ENFORCETOTALMATCHING", blValue) Then
			Me.ENFORCETOTALMATCHING = blValue
		End If
		blValue = False
		If dfi.TryGetValueForPropertyAssignment("ISINITIALSTATE", blValue) Then
			Me.ISINITIALSTATE = blValue
		End If
		blValue = False
		If dfi.TryGetValueForPropertyAssignment("ALLOWEDIT", blValue) Then
			Me.ALLOWEDIT = blValue
		End If
		byValue = 0
		If dfi.TryGetValueForPropertyAssignment("OVERDUEIN", byValue) Then
			Me.OVERDUEIN = byValue
		End If
		itemValue = Nothing
		dataFormFieldValue = Nothing
		' PERMISSIONS is replaced as a whole. If it is missing, Nothing or DBNull, the current
		' array stays unchanged. Rows keep their order from the item.
		If dfi.TryGetValue("PERMISSIONS", dataFormFieldValue) Then
			If Not (dataFormFieldValue Is Nothing) Then
				itemValue = dataFormFieldValue.Value
				If (Not (itemValue Is Nothing) AndAlso Not (itemValue Is System.DBNull.Value)) Then
					' This late-bound member access compiles only because the file uses Option
					' Strict Off.
					itemValue = itemValue.Items
					If Not (itemValue Is Nothing) Then
						Dim itemList As New System.Collections.Generic.List(Of BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM)
						Dim data As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
						' Each element is cast to DataFormItem as the loop runs, so any other
						' element type throws here.
						For Each data In CType(itemValue, System.Collections.IEnumerable)
							Dim item As New BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM
							item.SetValues(data)
							itemList.Add(item)
						Next
						itemValue = itemList.ToArray()
						Me.PERMISSIONS = CType(itemValue, BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM())
					End If
				End If
			End If
		End If
	End Sub


	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim retVal As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim sValue As Object = Nothing
		' begin property group for NAME
		sValue = Me.NAME
		retVal.SetValueIfNotNull("NAME", sValue)
		sValue = Me.ALLOWCOMMIT
		retVal.SetValueIfNotNull("ALLOWCOMMIT", sValue)
		sValue = Me.ENFORCETOTALMATCHING
		retVal.SetValueIfNotNull("ENFORCETOTALMATCHING", sValue)
		sValue = Me.ISINITIALSTATE
		retVal.SetValueIfNotNull("ISINITIALSTATE", sValue)
		sValue = Me.ALLOWEDIT
		retVal.SetValueIfNotNull("ALLOWEDIT", sValue)
		sValue = Me.OVERDUEIN
		retVal.SetValueIfNotNull("OVERDUEIN", sValue)
		sValue = Me.PERMISSIONS
		' Each row builds its own DataFormItem, and an empty array becomes an empty list. The item
		' then receives the array of row items in place of the row objects.
		If Not (sValue Is Nothing) AndAlso Not (sValue Is System.DBNull.Value) Then
			Dim permissionsList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim permissionsItem As BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM
			For Each permissionsItem In CType(sValue, System.Collections.IEnumerable)
				Dim data As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = permissionsItem.BuildDataFormItemForSave
				permissionsList.Add(data)
			Next
			sValue = permissionsList.ToArray()
		End If
		retVal.SetValueIfNotNull("PERMISSIONS", sValue)
		Return retVal
	End Function

	#Region " VB XmlDoc2CmtMemberData "
	''' <summary>Sets the values of the current BatchWorkflowStateAddFormData instance from a DataFormItem instance</summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	#End Region
	''' <summary>
	''' This is one row of the permissions collection, pairing a system role with a grant-or-deny
	''' value.
	''' </summary>
	Public NotInheritable Class PERMISSIONS_DATAITEM

		Private _ID As System.Nullable(Of System.Guid)
		Public Property ID As System.Nullable(Of System.Guid)
			Get
				Return Me._ID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				Me._ID = value
			End Set
		End Property

		Private _SYSTEMROLEID As System.Nullable(Of System.Guid)
		Public Property SYSTEMROLEID As System.Nullable(Of System.Guid)
			Get
				Return Me._SYSTEMROLEID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				Me._SYSTEMROLEID = value
			End Set
		End Property

		Private _NAME As String
		Public Property NAME As String
			Get
				Return Me._NAME
			End Get
			Set(value As String)
				Me._NAME = value
			End Set
		End Property

		''' <summary>
		''' These numbers are what is exchanged with the form. SetValues casts integers straight to
		''' this enum, so renumbering would change what loaded and saved rows mean.
		''' </summary>
		Public Enum GRANTORDENYVALUES
			Value2 = 2
			Granted = 1
			Denied = 0
		End Enum

		''' <summary>
		''' This property is not nullable, so a new row holds Denied (0). Because a boxed enum is
		''' never Nothing, GRANTORDENY is always sent on save.
		''' </summary>
		Private _GRANTORDENY As BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES
		Public Property GRANTORDENY As BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES
			Get
				Return Me._GRANTORDENY
			End Get
			Set(value As BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
				Me._GRANTORDENY = value
			End Set
		End Property


		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim itemValue As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim sValue As String = Nothing
			Dim gValue As System.Guid
			Dim nVal As System.DateTime?
			' begin property group for ID
			gValue = Guid.Empty
			' The Guid is assigned only on success, so ID and SYSTEMROLEID stay Nothing when
			' absent from the item.
			If dfi.TryGetValueForPropertyAssignment("ID", gValue) Then
				Me.ID = gValue
			End If
			' begin property group for SYSTEMROLEID
			gValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", gValue) Then
				Me.SYSTEMROLEID = gValue
			End If
			' begin property group for NAME
			sValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", sValue) Then
				Me.NAME = sValue
			End If
			itemValue = Nothing
			dataFormFieldValue = Nothing
			If dfi.TryGetValue("GRANTORDENY", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					itemValue = dataFormFieldValue.Value
					If (Not (itemValue Is Nothing) AndAlso Not (itemValue Is System.DBNull.Value)) Then
						If (TypeOf itemValue Is String) Then
							' The text is parsed as an enum name. A numeric string such as "1"
							' also parses to 1. Parsing does not check membership, so an unlisted
							' number like 5 is stored as is.
							Me.GRANTORDENY = CType(System.Enum.Parse(GetType(BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES), CType(itemValue, String)), BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
						Else
							Me.GRANTORDENY = CType(CType(itemValue, Integer), BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
						End If
					End If
				End If
			End If
		End Sub


		''' <summary>
		''' NAME is read on load but is not part of the saved row. Only ID, SYSTEMROLEID and
		''' GRANTORDENY are written.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim retVal As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim sValue As Object = Nothing
			' begin property group for ID
			sValue = Me.ID
			retVal.SetValueIfNotNull("ID", sValue)
			' begin property group for SYSTEMROLEID
			sValue = Me.SYSTEMROLEID
			retVal.SetValueIfNotNull("SYSTEMROLEID", sValue)
			sValue = Me.GRANTORDENY
			retVal.SetValueIfNotNull("GRANTORDENY", sValue)
			Return retVal
		End Function

	End Class
End Class
End Namespace
