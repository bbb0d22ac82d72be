' Holds the values of the import selection add form and moves them between typed properties and a
' DataFormItem keyed by upper-case field names. The constructors either leave fields unset or fill
' them. A load reply or a DataFormItem goes through SetValues, and XML text goes through the
' string overload of SetValuesFromDataFormItem. ToDataFormItem hands off to
' BuildDataFormItemForSave, which writes each property back under the same key string that
' SetValues reads. DataFormInstanceID ties every instance to ImportSelectionAddForm.SpecId. The
' key strings in SetValues and BuildDataFormItemForSave must stay in step whenever a field is
' added or renamed.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess

Namespace AddForms.ImportSelectionProcess
	''' <summary/>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportSelectionAddFormData
		Inherits AddFormData

		''' <summary>
		''' Reference-type and Nullable fields start as Nothing, meaning no value has been supplied;
		''' only _IDTYPECODE below starts with a real value.
		''' </summary>
		Private _NAME As String
		Private _DESCRIPTION As String
		''' <summary>
		''' Nullable so that an unset ID can be told apart from a real Guid; when boxed into an
		''' Object for saving, a Nullable with no value becomes Nothing.
		''' </summary>
		Private _RECORDTYPEID As Global.System.Nullable(Of System.Guid)
		Private _QUERYCATEGORYCODEID As Global.System.Nullable(Of System.Guid)
		Private _SITEID As Global.System.Nullable(Of System.Guid)
		Private _USEINQUERYDESIGNER As Global.System.Nullable(Of Boolean)
		Private _FILE As String
		Private _FILENAME As String
		Private _IDFIELD As String
		''' <summary>
		''' Unlike the other value fields this one is not Nullable, so it always holds a value,
		''' starting at System_Record_ID, and is never Nothing when boxed in
		''' BuildDataFormItemForSave.
		''' </summary>
		Private _IDTYPECODE As ImportSelectionAddFormData.IDTYPECODEVALUES = IDTYPECODEVALUES.System_Record_ID
		Private _ALTERNATELOOKUPIDTYPECODEID As Global.System.Nullable(Of System.Guid)

		''' <summary/>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New()

			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary/>
		Public Sub New(ByVal dfi As DataFormItem)
			MyBase.New()
			' SetValues returns at once for Nothing, so a null item gives an object with all
			' fields at their defaults.
			SetValues(dfi)
		End Sub

		''' <summary/>
		Public Sub New(ByVal dataFormItemXml As System.String)
			MyBase.New()
			' Hands the XML text to the SetValuesFromDataFormItem overload that takes a string,
			' rather than calling SetValues directly.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary/>
		Public Property NAME() As System.String
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _NAME
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As System.String)
				_NAME = value
			End Set
		End Property

		''' <summary/>
		Public Property DESCRIPTION() As System.String
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _DESCRIPTION
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As System.String)
				_DESCRIPTION = value
			End Set
		End Property

		''' <summary/>
		Public Property RECORDTYPEID() As Global.System.Nullable(Of System.Guid)
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _RECORDTYPEID
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As Global.System.Nullable(Of System.Guid))
				_RECORDTYPEID = value
			End Set
		End Property

		''' <summary/>
		Public Property QUERYCATEGORYCODEID() As Global.System.Nullable(Of System.Guid)
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _QUERYCATEGORYCODEID
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As Global.System.Nullable(Of System.Guid))
				_QUERYCATEGORYCODEID = value
			End Set
		End Property

		''' <summary/>
		Public Property SITEID() As Global.System.Nullable(Of System.Guid)
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _SITEID
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As Global.System.Nullable(Of System.Guid))
				_SITEID = value
			End Set
		End Property

		''' <summary/>
		Public Property USEINQUERYDESIGNER() As Global.System.Nullable(Of Boolean)
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _USEINQUERYDESIGNER
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As Global.System.Nullable(Of Boolean))
				_USEINQUERYDESIGNER = value
			End Set
		End Property

		''' <summary/>
		Public Property FILE() As System.String
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _FILE
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As System.String)
				_FILE = value
			End Set
		End Property

		''' <summary/>
		Public Property FILENAME() As System.String
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _FILENAME
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As System.String)
				_FILENAME = value
			End Set
		End Property

		''' <summary/>
		Public Property IDFIELD() As System.String
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _IDFIELD
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As System.String)
				_IDFIELD = value
			End Set
		End Property

		''' <summary/>
		Public Property IDTYPECODE() As ImportSelectionAddFormData.IDTYPECODEVALUES
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _IDTYPECODE
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As ImportSelectionAddFormData.IDTYPECODEVALUES)
				_IDTYPECODE = value
			End Set
		End Property

		''' <summary/>
		Public Enum IDTYPECODEVALUES
			System_Record_ID = 0
			Lookup_ID = 1
			Alternate_Lookup_ID = 2
		End Enum

		''' <summary/>
		Public Property ALTERNATELOOKUPIDTYPECODEID() As Global.System.Nullable(Of System.Guid)
			<System.Diagnostics.DebuggerStepThrough()> Get
				Return _ALTERNATELOOKUPIDTYPECODEID
			End Get
			<System.Diagnostics.DebuggerStepThrough()> Set(ByVal value As Global.System.Nullable(Of System.Guid))
				_ALTERNATELOOKUPIDTYPECODEID = value
			End Set
		End Property

		''' <summary/>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			<System.Diagnostics.DebuggerStepThrough()> Get
				' The same Guid for every instance; it identifies the form, not a record.
				Return ImportSelectionAddForm.SpecId
			End Get
		End Property

		''' <summary/>
		<System.Diagnostics.DebuggerStepThrough()> _
		Public Overrides Function ToDataFormItem() As DataFormItem
			' Builds a new item on each call from the current property values, leaving the object
			' itself unchanged.
			Return BuildDataFormItemForSave()
		End Function

		''' <summary/>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			' New(dfi) and SetValuesFromDataFormItem pass their argument through unchecked, so
			' this guard is what keeps a null item harmless.
			If dfi Is Nothing Then
				Return
			End If

			Dim defaultObjectValue As Object = Nothing
			Dim valueAsDataFormFieldValue As DataFormFieldValue = Nothing

			Dim stringValue As System.String = Nothing
			Dim booleanValue As System.Boolean = Nothing
			Dim byteValue As System.Byte = Nothing
			Dim guidValue As System.Guid = Nothing
			Dim dateTimeValue As System.DateTime = Nothing

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			stringValue = Nothing
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
				Me.NAME = stringValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
				Me.DESCRIPTION = stringValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			guidValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", guidValue) Then
				Me.RECORDTYPEID = guidValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			guidValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYCATEGORYCODEID", guidValue) Then
				Me.QUERYCATEGORYCODEID = guidValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			guidValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
				Me.SITEID = guidValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			booleanValue = False
			If dfi.TryGetValueForPropertyAssignment("USEINQUERYDESIGNER", booleanValue) Then
				Me.USEINQUERYDESIGNER = booleanValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			Dim objectValue As Object = Nothing
			objectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			' FILE is read through TryGetValue and the raw field value rather than
			' TryGetValueForPropertyAssignment. Nothing and DBNull.Value are both skipped, so an
			' empty database value leaves FILE unchanged; any other value is converted to String
			' with CType.
			If dfi.TryGetValue("FILE", valueAsDataFormFieldValue) Then
			  If valueAsDataFormFieldValue IsNot Nothing Then
			    objectValue = valueAsDataFormFieldValue.Value
			    If objectValue IsNot Nothing AndAlso objectValue IsNot DBNull.Value Then
			      If TypeOf objectValue Is System.String Then
			        Me.FILE = CType(objectValue, System.String)
			      Else
			        Me.FILE = CType(objectValue, System.String)
			      End If
			    End If
			  End If
			End If
			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("FILENAME", stringValue) Then
				Me.FILENAME = stringValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("IDFIELD", stringValue) Then
				Me.IDFIELD = stringValue
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			' The default is the Byte form of System_Record_ID, which is 0; a stored code of 2,
			' for example, lands in byteValue and is cast to Alternate_Lookup_ID.
			byteValue = CByte(ImportSelectionAddFormData.IDTYPECODEVALUES.System_Record_ID)
			If dfi.TryGetValueForPropertyAssignment("IDTYPECODE", byteValue) Then
				Me.IDTYPECODE = CType(byteValue, ImportSelectionAddFormData.IDTYPECODEVALUES)
			End If

			'  Set property value from DataFormItem or assign default value
			defaultObjectValue = Nothing
			valueAsDataFormFieldValue = Nothing
			guidValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidValue) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = guidValue
			End If
		End Sub
		
		''' <summary/>
		Private Function BuildDataFormItemForSave() As DataFormItem
			'  Create the dfi and add the field values
			Dim dfi As DataFormItem = New DataFormItem()
			' One Object local is reused for every field, so each value is boxed before it is
			' handed to SetValueIfNotNull.
			Dim objectValue As Object = Nothing

			objectValue = Me.NAME
			dfi.SetValueIfNotNull("NAME", objectValue)

			objectValue = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", objectValue)

			objectValue = Me.RECORDTYPEID
			dfi.SetValueIfNotNull("RECORDTYPEID", objectValue)

			objectValue = Me.QUERYCATEGORYCODEID
			dfi.SetValueIfNotNull("QUERYCATEGORYCODEID", objectValue)

			objectValue = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", objectValue)

			' USEINQUERYDESIGNER is a Nullable Boolean, so False and unset stay distinct: False
			' boxes to False, while an unset value boxes to Nothing.
			objectValue = Me.USEINQUERYDESIGNER
			dfi.SetValueIfNotNull("USEINQUERYDESIGNER", objectValue)

			objectValue = Me.FILE
			dfi.SetValueIfNotNull("FILE", objectValue)

			objectValue = Me.FILENAME
			dfi.SetValueIfNotNull("FILENAME", objectValue)

			objectValue = Me.IDFIELD
			dfi.SetValueIfNotNull("IDFIELD", objectValue)

			' The enum is boxed as IDTYPECODEVALUES rather than as a Byte, and because the field
			' is not Nullable it is never Nothing here.
			objectValue = Me.IDTYPECODE
			dfi.SetValueIfNotNull("IDTYPECODE", objectValue)

			objectValue = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", objectValue)

			Return dfi
		End Function

		''' <summary/>
		<System.Diagnostics.DebuggerStepThrough()> _
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' Delegates to SetValues, so the same keep-if-absent rule and null guard apply when an
			' existing object is refreshed from an item.
			Me.SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
