Option Strict Off

Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.CommitMultipleBatchesProcess
	
	'''<summary>
	'''Provides access to the Form Data for CommitMultipleBatchesProcessAddForm
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class CommitMultipleBatchesProcessAddForm
		
		''' <summary>
		''' Passed as the form ID in every request CreateLoadRequest builds, and reported by SpecId,
		''' so loads and saves through this class name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		
		''' <summary>
		''' Private so the class cannot be instantiated; all of its members are Shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		'''The Data Form Instance ID of the CommitMultipleBatchesProcessAddForm
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		'''Creates a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> to send to the <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormService"/>.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		'''Loads data for the <see cref="CommitMultipleBatchesProcessAddForm_CS"/>.
		''' </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")>  _
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CommitMultipleBatchesProcessAddFormData
			' Builds a default request for this form and hands it to the two-argument overload, so
			' both paths return data the same way.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Takes a caller-built request, so its settings can be changed before the call.
		''' GetFormData turns the reply into CommitMultipleBatchesProcessAddFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CommitMultipleBatchesProcessAddFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CommitMultipleBatchesProcessAddFormData)(provider, request)
		End Function
	End Class
	
	''' <summary>
	''' Holds the field values of the form. Members that are Nothing are left out when the item is
	''' built for saving, so only set values are sent.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class CommitMultipleBatchesProcessAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		Private _NAME As String
		
		Private _DESCRIPTION As String
		
		Private _RECORDTYPEID As System.Nullable(Of System.Guid)
		
		'''<summary>
		'''This field contains the ID of the output selection, if output selections are enabled. This varies per site.
		'''</summary>
		Private _SELECTIONID As System.Nullable(Of System.Guid)
		
		'''<summary>
		'''This boolean indicates whether to create an output selection of result records, if output selections are enabled. This varies per site.
		'''</summary>
		Private _CREATEOUTPUTSELECTION As System.Nullable(Of Boolean)
		
		'''<summary>
		'''This boolean indicates whether to create an exception batch from rejected transactions
		'''</summary>
		Private _CREATEEXCEPTIONBATCHES As System.Nullable(Of Boolean)
		
		'''<summary>
		'''Obselete
		'''</summary>
		Private _PURGEBATCHES As System.Nullable(Of Boolean)
		
		'''<summary>
		'''This boolean indicates whether to create a batch control report. This varies per site.
		'''</summary>
		Private _CREATEBATCHCONTROLREPORTS As System.Nullable(Of Boolean)
		
		'''<summary>
		'''Default constructor. 
		'''</summary>
		Public Sub New()
			' The four flags start as False rather than Nothing, so a new instance sends an
			' explicit False for each unless the caller sets it to Nothing.
			_CREATEOUTPUTSELECTION = false
			_CREATEEXCEPTIONBATCHES = false
			_PURGEBATCHES = false
			_CREATEBATCHCONTROLREPORTS = false
		End Sub
		
		'''<summary>
		'''Constructor that accepts a loaded <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/>.
		'''</summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			' Defaults are set before SetValues, so any flag missing from the reply stays False
			' instead of Nothing.
			Me._CREATEOUTPUTSELECTION = false
			Me._CREATEEXCEPTIONBATCHES = false
			Me._PURGEBATCHES = false
			Me._CREATEBATCHCONTROLREPORTS = false
			' A null reply, or a reply without an item, leaves every field at its default and
			' raises no exception here.
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me._CREATEOUTPUTSELECTION = false
			Me._CREATEEXCEPTIONBATCHES = false
			Me._PURGEBATCHES = false
			Me._CREATEBATCHCONTROLREPORTS = false
			' SetValues returns early on Nothing, so a null item gives an instance with only the
			' defaults.
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me._CREATEOUTPUTSELECTION = false
			Me._CREATEEXCEPTIONBATCHES = false
			Me._PURGEBATCHES = false
			Me._CREATEBATCHCONTROLREPORTS = false
			' The same False defaults are set first, so flags the XML does not set stay False.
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
		
		Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._RECORDTYPEID
			End Get
			Set
				Me._RECORDTYPEID = value
			End Set
		End Property
		
		'''<summary>
		'''This field contains the ID of the output selection, if output selections are enabled. This varies per site.
		'''</summary>
		Public Property SELECTIONID() As System.Nullable(Of System.Guid)
			Get
				Return Me._SELECTIONID
			End Get
			Set
				Me._SELECTIONID = value
			End Set
		End Property
		
		'''<summary>
		'''This boolean indicates whether to create an output selection of result records, if output selections are enabled. This varies per site.
		'''</summary>
		Public Property CREATEOUTPUTSELECTION() As System.Nullable(Of Boolean)
			Get
				Return Me._CREATEOUTPUTSELECTION
			End Get
			Set
				Me._CREATEOUTPUTSELECTION = value
			End Set
		End Property
		
		'''<summary>
		'''This boolean indicates whether to create an exception batch from rejected transactions
		'''</summary>
		Public Property CREATEEXCEPTIONBATCHES() As System.Nullable(Of Boolean)
			Get
				Return Me._CREATEEXCEPTIONBATCHES
			End Get
			Set
				Me._CREATEEXCEPTIONBATCHES = value
			End Set
		End Property
		
		'''<summary>
		'''Obselete
		'''</summary>
		Public Property PURGEBATCHES() As System.Nullable(Of Boolean)
			Get
				Return Me._PURGEBATCHES
			End Get
			Set
				Me._PURGEBATCHES = value
			End Set
		End Property
		
		'''<summary>
		'''This boolean indicates whether to create a batch control report. This varies per site.
		'''</summary>
		Public Property CREATEBATCHCONTROLREPORTS() As System.Nullable(Of Boolean)
			Get
				Return Me._CREATEBATCHCONTROLREPORTS
			End Get
			Set
				Me._CREATEBATCHCONTROLREPORTS = value
			End Set
		End Property
		
		''' <summary>
		''' Ties this data to CommitMultipleBatchesProcessAddForm.SpecId, the same ID its load
		''' requests use.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return CommitMultipleBatchesProcessAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Only fields found in the item are overwritten. A missing field keeps its current value,
		''' so calling this again merges values rather than replacing them all.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim kindOf As Object = Nothing
			Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempStr As String = Nothing
			Dim tempBool As Boolean
			Dim tempGuid As System.Guid
			tempStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempStr) Then
				Me.NAME = tempStr
			End If
			tempStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStr) Then
				Me.DESCRIPTION = tempStr
			End If
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", tempGuid) Then
				Me.RECORDTYPEID = tempGuid
			End If
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SELECTIONID", tempGuid) Then
				Me.SELECTIONID = tempGuid
			End If
			tempBool = false
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTSELECTION", tempBool) Then
				Me.CREATEOUTPUTSELECTION = tempBool
			End If
			tempBool = false
			If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCHES", tempBool) Then
				Me.CREATEEXCEPTIONBATCHES = tempBool
			End If
			tempBool = false
			If dfi.TryGetValueForPropertyAssignment("PURGEBATCHES", tempBool) Then
				Me.PURGEBATCHES = tempBool
			End If
			tempBool = false
			If dfi.TryGetValueForPropertyAssignment("CREATEBATCHCONTROLREPORTS", tempBool) Then
				Me.CREATEBATCHCONTROLREPORTS = tempBool
			End If
		End Sub
		
		''' <summary>
		''' RECORDTYPEID is read by SetValues but not written here, so changing it on this object
		''' does not change what is saved. SetValueIfNotNull skips Nothing values, so a field set to
		''' Nothing is absent from the item rather than sent as null.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim returnValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing
			val = Me.NAME
			returnValue.SetValueIfNotNull("NAME", val)
			val = Me.DESCRIPTION
			returnValue.SetValueIfNotNull("DESCRIPTION", val)
			val = Me.SELECTIONID
			returnValue.SetValueIfNotNull("SELECTIONID", val)
			val = Me.CREATEOUTPUTSELECTION
			returnValue.SetValueIfNotNull("CREATEOUTPUTSELECTION", val)
			val = Me.CREATEEXCEPTIONBATCHES
			returnValue.SetValueIfNotNull("CREATEEXCEPTIONBATCHES", val)
			val = Me.PURGEBATCHES
			returnValue.SetValueIfNotNull("PURGEBATCHES", val)
			val = Me.CREATEBATCHCONTROLREPORTS
			returnValue.SetValueIfNotNull("CREATEBATCHCONTROLREPORTS", val)
			Return returnValue
		End Function
		
		''' <summary>
		''' Lets base class code that holds a DataFormItem fill this object through the same
		''' SetValues path.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
