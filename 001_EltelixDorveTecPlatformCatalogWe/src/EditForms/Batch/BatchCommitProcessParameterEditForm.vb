' Holds the parameters of a batch commit process as typed objects and moves them to and from the
' web API's generic DataFormItem name/value form. Each Data class keeps one field per form value.
' SetValues fills those fields by name, and BuildDataFormItemForSave, exposed through
' ToDataFormItem, writes them back under the same names. Each loader class has only Shared
' members: CreateLoadRequest puts its SpecId on a request, and LoadData sends the request through
' DataFormServices.GetFormData and returns the matching Data type. The Data classes report their
' form's SpecId through DataFormInstanceID, and each later Data class repeats the previous field
' set and adds more values.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Batch

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchCommitProcessParameterEditFormData
		Inherits EditFormData

		''' <summary>
		''' The Booleans are Nullable so that a value never set (Nothing) stays distinct from False.
		''' An empty Nullable boxes to Nothing when BuildDataFormItemForSave copies it into its
		''' Object variable.
		''' </summary>
		Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
		Private _OUTPUTIDSETNAME As String
		Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
		Private _CREATEEXCEPTIONBATCH As Nullable(Of Boolean)
		Private _EXCEPTIONBATCHNAME As String
		Private _PURGEBATCH As Nullable(Of Boolean)
		''' <summary>
		''' BATCHNUMBER is filled on load but is not among the names BuildDataFormItemForSave
		''' writes, so setting it here does not change the item ToDataFormItem produces.
		''' </summary>
		Private _BATCHNUMBER As String
		Private _CREATECONTROLREPORT As Nullable(Of Boolean)

		''' <summary>
		''' Passes a Nothing record id to the base, for a parameter set not tied to a stored record;
		''' every property starts as Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' request.RecordID is read before reply is checked, so request must not be Nothing. A
		''' Nothing reply, or a reply without a DataFormItem, yields an object with the record id
		''' set and every property Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' A Nothing dfi leaves every property Nothing instead of raising; this constructor passes
		''' the base no record id.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If (Not dfi Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Hands the raw XML to the base class's string overload of SetValuesFromDataFormItem,
		''' since the override in this class takes a DataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return Me._CREATEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATEOUTPUTIDSET = value
			End Set
		End Property

		Public Property OUTPUTIDSETNAME() As String
			Get
				Return Me._OUTPUTIDSETNAME
			End Get
			Set(ByVal value As String)
				Me._OUTPUTIDSETNAME = value
			End Set
		End Property

		Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return Me._OVERWRITEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._OVERWRITEOUTPUTIDSET = value
			End Set
		End Property

		Public Property CREATEEXCEPTIONBATCH() As Nullable(Of Boolean)
			Get
				Return Me._CREATEEXCEPTIONBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATEEXCEPTIONBATCH = value
			End Set
		End Property

		Public Property EXCEPTIONBATCHNAME() As String
			Get
				Return Me._EXCEPTIONBATCHNAME
			End Get
			Set(ByVal value As String)
				Me._EXCEPTIONBATCHNAME = value
			End Set
		End Property

		Public Property PURGEBATCH() As Nullable(Of Boolean)
			Get
				Return Me._PURGEBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._PURGEBATCH = value
			End Set
		End Property

		Public Property BATCHNUMBER() As String
			Get
				Return Me._BATCHNUMBER
			End Get
			Set(ByVal value As String)
				Me._BATCHNUMBER = value
			End Set
		End Property

		Public Property CREATECONTROLREPORT() As Nullable(Of Boolean)
			Get
				Return Me._CREATECONTROLREPORT
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATECONTROLREPORT = value
			End Set
		End Property

		''' <summary>
		''' Gets the DataFormInstanceID GUID for this data structure.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Reports the SpecId of BatchCommitProcessParameterEditForm, the form whose values
				' this class carries.
				Return BatchCommitProcessParameterEditForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Gets the DataFormItem for this data structure.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			' Builds a new DataFormItem on every call, so edits made to the returned item do not
			' flow back into these properties.
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Copies a named value into its property only when TryGetValueForPropertyAssignment
		''' reports it was found. A name missing from dfi leaves that property as it was, so calling
		''' this on a filled object merges rather than replaces. Example: if dfi holds only
		''' PURGEBATCH=True, PURGEBATCH becomes True and the other seven properties keep their
		''' values.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim hasValue As Boolean = False
			Dim dropdownValue As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim textValue As String = Nothing
			' hasValue and textValue are reset before each lookup, so every lookup starts from the
			' same default whatever the previous field produced.
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", hasValue) Then
				' Assigning a plain Boolean gives the Nullable a value, so a field found in dfi is
				' not left Nothing even when it holds False.
				Me.CREATEOUTPUTIDSET = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", textValue) Then
				Me.OUTPUTIDSETNAME = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", hasValue) Then
				Me.OVERWRITEOUTPUTIDSET = hasValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", hasValue) Then
				Me.CREATEEXCEPTIONBATCH = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNAME", textValue) Then
				Me.EXCEPTIONBATCHNAME = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("PURGEBATCH", hasValue) Then
				Me.PURGEBATCH = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", textValue) Then
				Me.BATCHNUMBER = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", hasValue) Then
				Me.CREATECONTROLREPORT = hasValue
			End If
		End Sub

		''' <summary>
		''' Writes the values in a fixed order under the names SetValues reads, passing each through
		''' the Object variable. With CREATEOUTPUTIDSET unset and PURGEBATCH False,
		''' SetValueIfNotNull gets Nothing for the first name and a boxed False for the second.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim returnValue As New DataFormItem
			Dim value As Object = Nothing
			value = Me.CREATEOUTPUTIDSET
			returnValue.SetValueIfNotNull("CREATEOUTPUTIDSET", value)
			value = Me.OUTPUTIDSETNAME
			returnValue.SetValueIfNotNull("OUTPUTIDSETNAME", value)
			value = Me.OVERWRITEOUTPUTIDSET
			returnValue.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", value)
			value = Me.CREATEEXCEPTIONBATCH
			returnValue.SetValueIfNotNull("CREATEEXCEPTIONBATCH", value)
			value = Me.EXCEPTIONBATCHNAME
			returnValue.SetValueIfNotNull("EXCEPTIONBATCHNAME", value)
			value = Me.PURGEBATCH
			returnValue.SetValueIfNotNull("PURGEBATCH", value)
			' BATCHNUMBER is not written, so the built item carries seven of the eight names
			' SetValues reads.
			value = Me.CREATECONTROLREPORT
			returnValue.SetValueIfNotNull("CREATECONTROLREPORT", value)
			Return returnValue
		End Function

		''' <summary>
		'''  Sets all data properties from a data form item
		''' </summary>
		''' <param name="dataFormItem">a data form item</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' Routes the base class's entry point into SetValues, so it merges in the same way.
			' dataFormItem must not be Nothing, because SetValues uses it directly.
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchCommitProcessParameterEditForm2

		''' <summary>
		''' The form specification id for this loader; SpecId returns it, CreateLoadRequest sends
		''' it, and BatchCommitProcessParameterEditForm2Data reports it.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid

		''' <summary>
		''' The private constructor keeps the class from being instantiated; it is used only through
		''' its Shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub

		''' <summary>
		'''  This property returns the Guid that represents the type specification ID for the related Infinity Data Form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		'''  Creates and returns a populated DataFormLoadRequest object.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Builds the request from the provider and this form's spec id only. A record id, when
			' needed, is set on the request afterwards, as the next LoadData does.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		'''  Loads and returns a data structure using the WebAPI and form specification information at run-time.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		''' <param name="recordID">record identifier</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BatchCommitProcessParameterEditForm2Data
			' Builds the request first and then sets RecordID, because CreateLoadRequest takes no
			' record id; it then delegates so both overloads end in the same call.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>
		'''  Loads and returns a data structure using the WebAPI and form specification information at run-time.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchCommitProcessParameterEditForm2Data
			' The generic argument fixes the returned type to this form's Data class. The request
			' is sent as given, so a caller can adjust it, such as its RecordID, before calling.
			Return DataFormServices.GetFormData(Of BatchCommitProcessParameterEditForm2Data)(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchCommitProcessParameterEditForm2Data
		Inherits EditFormData

		Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
		Private _OUTPUTIDSETNAME As String
		Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
		Private _CREATEEXCEPTIONBATCH As Nullable(Of Boolean)
		Private _EXCEPTIONBATCHNAME As String
		Private _PURGEBATCH As Nullable(Of Boolean)
		''' <summary>
		''' As in the first data class, BATCHNUMBER is read on load but left out of the saved item.
		''' </summary>
		Private _BATCHNUMBER As String
		Private _CREATECONTROLREPORT As Nullable(Of Boolean)
		''' <summary>
		''' VALIDATEBATCH is the value this class adds to the first data class's set; it is read and
		''' written like the other Booleans.
		''' </summary>
		Private _VALIDATEBATCH As Nullable(Of Boolean)

		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' Follows the same rules as the first data class: request must not be Nothing, and reply
		''' or its DataFormItem may be Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' A Nothing dfi gives an object with every property, VALIDATEBATCH included, left Nothing.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If (Not dfi Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return Me._CREATEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATEOUTPUTIDSET = value
			End Set
		End Property

		Public Property OUTPUTIDSETNAME() As String
			Get
				Return Me._OUTPUTIDSETNAME
			End Get
			Set(ByVal value As String)
				Me._OUTPUTIDSETNAME = value
			End Set
		End Property

		Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return Me._OVERWRITEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._OVERWRITEOUTPUTIDSET = value
			End Set
		End Property

		Public Property CREATEEXCEPTIONBATCH() As Nullable(Of Boolean)
			Get
				Return Me._CREATEEXCEPTIONBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATEEXCEPTIONBATCH = value
			End Set
		End Property

		Public Property EXCEPTIONBATCHNAME() As String
			Get
				Return Me._EXCEPTIONBATCHNAME
			End Get
			Set(ByVal value As String)
				Me._EXCEPTIONBATCHNAME = value
			End Set
		End Property

		Public Property PURGEBATCH() As Nullable(Of Boolean)
			Get
				Return Me._PURGEBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._PURGEBATCH = value
			End Set
		End Property

		Public Property BATCHNUMBER() As String
			Get
				Return Me._BATCHNUMBER
			End Get
			Set(ByVal value As String)
				Me._BATCHNUMBER = value
			End Set
		End Property

		Public Property CREATECONTROLREPORT() As Nullable(Of Boolean)
			Get
				Return Me._CREATECONTROLREPORT
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATECONTROLREPORT = value
			End Set
		End Property

		Public Property VALIDATEBATCH() As Nullable(Of Boolean)
			Get
				Return Me._VALIDATEBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._VALIDATEBATCH = value
			End Set
		End Property

		''' <summary>
		''' Gets the DataFormInstanceID GUID for this data structure.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Reports BatchCommitProcessParameterEditForm2.SpecId, the id that class's
				' CreateLoadRequest puts on its requests, so loaded data and data built here name
				' the same form.
				Return BatchCommitProcessParameterEditForm2.SpecId
			End Get
		End Property

		''' <summary>
		''' Gets the DataFormItem for this data structure.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			' Returns a new item on each call, built from the current property values.
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Looks up nine names, and any name not found keeps its current value. Example: an item
		''' that lacks VALIDATEBATCH leaves it Nothing on a new object, and BuildDataFormItemForSave
		''' then passes Nothing for that name.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim hasValue As Boolean = False
			Dim dropdownValue As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim textValue As String = Nothing
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", hasValue) Then
				Me.CREATEOUTPUTIDSET = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", textValue) Then
				Me.OUTPUTIDSETNAME = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", hasValue) Then
				Me.OVERWRITEOUTPUTIDSET = hasValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", hasValue) Then
				Me.CREATEEXCEPTIONBATCH = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNAME", textValue) Then
				Me.EXCEPTIONBATCHNAME = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("PURGEBATCH", hasValue) Then
				Me.PURGEBATCH = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", textValue) Then
				Me.BATCHNUMBER = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", hasValue) Then
				Me.CREATECONTROLREPORT = hasValue
			End If
			' VALIDATEBATCH follows the same reset-then-lookup steps as the other Boolean values,
			' so a found False is stored as a real False.
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("VALIDATEBATCH", hasValue) Then
				Me.VALIDATEBATCH = hasValue
			End If
		End Sub

		''' <summary>
		''' Writes eight of the nine names SetValues reads, in the same order, and leaves out
		''' BATCHNUMBER.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim returnValue As New DataFormItem
			Dim value As Object = Nothing
			value = Me.CREATEOUTPUTIDSET
			returnValue.SetValueIfNotNull("CREATEOUTPUTIDSET", value)
			value = Me.OUTPUTIDSETNAME
			returnValue.SetValueIfNotNull("OUTPUTIDSETNAME", value)
			value = Me.OVERWRITEOUTPUTIDSET
			returnValue.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", value)
			value = Me.CREATEEXCEPTIONBATCH
			returnValue.SetValueIfNotNull("CREATEEXCEPTIONBATCH", value)
			value = Me.EXCEPTIONBATCHNAME
			returnValue.SetValueIfNotNull("EXCEPTIONBATCHNAME", value)
			value = Me.PURGEBATCH
			returnValue.SetValueIfNotNull("PURGEBATCH", value)
			value = Me.CREATECONTROLREPORT
			returnValue.SetValueIfNotNull("CREATECONTROLREPORT", value)
			' VALIDATEBATCH is written last, after CREATECONTROLREPORT, which keeps the order used
			' by SetValues.
			value = Me.VALIDATEBATCH
			returnValue.SetValueIfNotNull("VALIDATEBATCH", value)
			Return returnValue
		End Function

		''' <summary>
		'''  Sets all data properties from a data form item
		''' </summary>
		''' <param name="dataFormItem">a data form item</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' dataFormItem must not be Nothing, because SetValues uses it directly; names it lacks
			' leave their properties unchanged.
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchCommitProcessParameterEditForm3

		''' <summary>
		''' The spec id for this loader, which BatchCommitProcessParameterEditForm3Data reports back
		''' through DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid

		''' <summary>
		''' The private constructor keeps the class from being instantiated; it is used only through
		''' its Shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub

		''' <summary>
		'''  This property returns the Guid that represents the type specification ID for the related Infinity Data Form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		'''  Creates and returns a populated DataFormLoadRequest object.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Holds the spec id but no record id; LoadData by record id sets that next.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		'''  Loads and returns a data structure using the WebAPI and form specification information at run-time.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		''' <param name="recordID">record identifier</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BatchCommitProcessParameterEditForm3Data
			' The same two-step path as the other loaders: build the request, stamp RecordID, then
			' send it through the request overload.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>
		'''  Loads and returns a data structure using the WebAPI and form specification information at run-time.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchCommitProcessParameterEditForm3Data
			' Returns BatchCommitProcessParameterEditForm3Data, whose field set adds the
			' duplicate-record values.
			Return DataFormServices.GetFormData(Of BatchCommitProcessParameterEditForm3Data)(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchCommitProcessParameterEditForm3Data
		Inherits EditFormData

		Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
		Private _OUTPUTIDSETNAME As String
		Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
		Private _CREATEEXCEPTIONBATCH As Nullable(Of Boolean)
		Private _EXCEPTIONBATCHNAME As String
		Private _PURGEBATCH As Nullable(Of Boolean)
		Private _BATCHNUMBER As String
		Private _CREATECONTROLREPORT As Nullable(Of Boolean)
		Private _VALIDATEBATCH As Nullable(Of Boolean)
		''' <summary>
		''' CHECKFORDUPLICATERECORDS is both loaded and written back.
		''' </summary>
		Private _CHECKFORDUPLICATERECORDS As Nullable(Of Boolean)
		''' <summary>
		''' BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS is loaded in SetValues but not written by
		''' BuildDataFormItemForSave, so changing it here does not reach ToDataFormItem's result.
		''' </summary>
		Private _BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS As Nullable(Of Boolean)

		Public Sub New()
			MyBase.New(CType(Nothing, String))
		End Sub

		''' <summary>
		''' request must not be Nothing, since its RecordID is read first; a missing reply leaves
		''' all eleven properties Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dfi As DataFormItem)
			If (Not dfi Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return Me._CREATEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATEOUTPUTIDSET = value
			End Set
		End Property

		Public Property OUTPUTIDSETNAME() As String
			Get
				Return Me._OUTPUTIDSETNAME
			End Get
			Set(ByVal value As String)
				Me._OUTPUTIDSETNAME = value
			End Set
		End Property

		Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
			Get
				Return Me._OVERWRITEOUTPUTIDSET
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._OVERWRITEOUTPUTIDSET = value
			End Set
		End Property

		Public Property CREATEEXCEPTIONBATCH() As Nullable(Of Boolean)
			Get
				Return Me._CREATEEXCEPTIONBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATEEXCEPTIONBATCH = value
			End Set
		End Property

		Public Property EXCEPTIONBATCHNAME() As String
			Get
				Return Me._EXCEPTIONBATCHNAME
			End Get
			Set(ByVal value As String)
				Me._EXCEPTIONBATCHNAME = value
			End Set
		End Property

		Public Property PURGEBATCH() As Nullable(Of Boolean)
			Get
				Return Me._PURGEBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._PURGEBATCH = value
			End Set
		End Property

		Public Property BATCHNUMBER() As String
			Get
				Return Me._BATCHNUMBER
			End Get
			Set(ByVal value As String)
				Me._BATCHNUMBER = value
			End Set
		End Property

		Public Property CREATECONTROLREPORT() As Nullable(Of Boolean)
			Get
				Return Me._CREATECONTROLREPORT
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CREATECONTROLREPORT = value
			End Set
		End Property

		Public Property VALIDATEBATCH() As Nullable(Of Boolean)
			Get
				Return Me._VALIDATEBATCH
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._VALIDATEBATCH = value
			End Set
		End Property

		Public Property CHECKFORDUPLICATERECORDS() As Nullable(Of Boolean)
			Get
				Return Me._CHECKFORDUPLICATERECORDS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._CHECKFORDUPLICATERECORDS = value
			End Set
		End Property

		Public Property BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS() As Nullable(Of Boolean)
			Get
				Return Me._BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS = value
			End Set
		End Property

		''' <summary>
		''' Gets the DataFormInstanceID GUID for this data structure.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Reports BatchCommitProcessParameterEditForm3.SpecId, matching the id that class
				' uses to build load requests.
				Return BatchCommitProcessParameterEditForm3.SpecId
			End Get
		End Property

		''' <summary>
		''' Gets the DataFormItem for this data structure.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Looks up eleven names in the same order as the fields; any name missing from dfi keeps
		''' its property's current value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim hasValue As Boolean = False
			Dim dropdownValue As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim textValue As String = Nothing
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", hasValue) Then
				Me.CREATEOUTPUTIDSET = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", textValue) Then
				Me.OUTPUTIDSETNAME = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", hasValue) Then
				Me.OVERWRITEOUTPUTIDSET = hasValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", hasValue) Then
				Me.CREATEEXCEPTIONBATCH = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNAME", textValue) Then
				Me.EXCEPTIONBATCHNAME = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("PURGEBATCH", hasValue) Then
				Me.PURGEBATCH = hasValue
			End If
			textValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", textValue) Then
				Me.BATCHNUMBER = textValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", hasValue) Then
				Me.CREATECONTROLREPORT = hasValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("VALIDATEBATCH", hasValue) Then
				Me.VALIDATEBATCH = hasValue
			End If
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("CHECKFORDUPLICATERECORDS", hasValue) Then
				Me.CHECKFORDUPLICATERECORDS = hasValue
			End If
			' This last value goes only one way, into the object; BuildDataFormItemForSave does
			' not send it back.
			hasValue = False
			If dfi.TryGetValueForPropertyAssignment("BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS", hasValue) Then
				Me.BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS = hasValue
			End If
		End Sub

		''' <summary>
		''' Writes nine of the eleven names SetValues reads, leaving out BATCHNUMBER and
		''' BATCHSUPPORTSCHECKINGFORDUPLICATERECORDS. Example: after loading all eleven, the built
		''' item holds nine entries at most, and fewer if any of those nine properties are Nothing.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim returnValue As New DataFormItem
			Dim value As Object = Nothing
			value = Me.CREATEOUTPUTIDSET
			returnValue.SetValueIfNotNull("CREATEOUTPUTIDSET", value)
			value = Me.OUTPUTIDSETNAME
			returnValue.SetValueIfNotNull("OUTPUTIDSETNAME", value)
			value = Me.OVERWRITEOUTPUTIDSET
			returnValue.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", value)
			value = Me.CREATEEXCEPTIONBATCH
			returnValue.SetValueIfNotNull("CREATEEXCEPTIONBATCH", value)
			value = Me.EXCEPTIONBATCHNAME
			returnValue.SetValueIfNotNull("EXCEPTIONBATCHNAME", value)
			value = Me.PURGEBATCH
			returnValue.SetValueIfNotNull("PURGEBATCH", value)
			value = Me.CREATECONTROLREPORT
			returnValue.SetValueIfNotNull("CREATECONTROLREPORT", value)
			value = Me.VALIDATEBATCH
			returnValue.SetValueIfNotNull("VALIDATEBATCH", value)
			value = Me.CHECKFORDUPLICATERECORDS
			returnValue.SetValueIfNotNull("CHECKFORDUPLICATERECORDS", value)
			Return returnValue
		End Function

		''' <summary>
		'''  Sets all data properties from a data form item
		''' </summary>
		''' <param name="dataFormItem">a data form item</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' dataFormItem must not be Nothing, because SetValues uses it directly.
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchCommitProcessParameterEditForm4

		''' <summary>
		''' The spec id for this loader, used by CreateLoadRequest for every request it builds.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid

		''' <summary>
		''' The private constructor keeps the class from being instantiated; all access goes through
		''' its Shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub

		''' <summary>
		'''  This property returns the Guid that represents the type specification ID for the related Infinity Data Form.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		'''  Creates and returns a populated DataFormLoadRequest object.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Builds the request from the provider and this spec id; no record id is set here.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		'''  Loads and returns a data structure using the WebAPI and form specification information at run-time.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		''' <param name="recordID">record identifier</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As BatchCommitProcessParameterEditForm4Data
			' Builds the request, then sets RecordID before sending it, since the shared builder
			' takes no record id.
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>
		'''  Loads and returns a data structure using the WebAPI and form specification information at run-time.
		''' </summary>
		''' <param name="provider">a web service provider</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchCommitProcessParameterEditForm4Data
			' Returns the BatchCommitProcessParameterEditForm4Data type named in the signature,
			' filled by DataFormServices.GetFormData from the request as given.
			Return DataFormServices.GetFormData(Of BatchCommitProcessParameterEditForm4Data)(provider, request)
		End Function

	End Class

End Namespace
