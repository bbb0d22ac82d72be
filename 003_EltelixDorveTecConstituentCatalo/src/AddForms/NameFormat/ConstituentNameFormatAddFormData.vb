' Carries the field values of the constituent name-format add form between a DorveTec DataFormItem
' and typed properties. Values come in through SetValues, which is reached from the load-reply
' constructor, the item constructor and the SetValuesFromDataFormItem override. They go back out
' through ToDataFormItem, which builds a fresh DataFormItem from the current properties. The
' NAMEFORMATFUNCTIONS field is a nested collection, and each of its rows is copied into a
' NAMEFORMATFUNCTIONS_DATAITEM by that class's own SetValues.
Namespace AddForms.NameFormat
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentNameFormatAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData

		''' <summary>
		''' Nullable fields keep "not supplied" apart from Guid.Empty or False. SetValues fills them
		''' only when the item has a value, and an unset one boxes to Nothing when saved.
		''' </summary>
		Private _NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
		Private _NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYADDRESSEE As System.Nullable(Of Boolean)
		Private _PRIMARYSALUTATION As System.Nullable(Of Boolean)
		Private _CUSTOMNAME As String
		Private _SITEID As System.Nullable(Of System.Guid)
		Private _SITEREQUIRED As System.Nullable(Of Boolean)
		''' <summary>
		''' This is a public array field, not a property. It stays Nothing until SetValues finds a
		''' usable NAMEFORMATFUNCTIONS value, and BuildDataFormItemForSave does not write it.
		''' </summary>
		Public NAMEFORMATFUNCTIONS As NAMEFORMATFUNCTIONS_DATAITEM()

		Public Sub New()
		End Sub

		''' <summary>
		''' The request argument is not used. A Nothing reply, or a reply without a DataFormItem,
		''' leaves every property at its default.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dfi)
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property NAMEFORMATFUNCTIONID() As System.Nullable(Of System.Guid)
			Get
				Return _NAMEFORMATFUNCTIONID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_NAMEFORMATFUNCTIONID = value
			End Set
		End Property

		Public Property NAMEFORMATTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _NAMEFORMATTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_NAMEFORMATTYPECODEID = value
			End Set
		End Property

		Public Property PRIMARYADDRESSEE() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARYADDRESSEE
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PRIMARYADDRESSEE = value
			End Set
		End Property

		Public Property PRIMARYSALUTATION() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARYSALUTATION
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PRIMARYSALUTATION = value
			End Set
		End Property

		Public Property CUSTOMNAME() As String
			Get
				Return _CUSTOMNAME
			End Get
			Set(ByVal value As String)
				_CUSTOMNAME = value
			End Set
		End Property

		Public Property SITEID() As System.Nullable(Of System.Guid)
			Get
				Return _SITEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_SITEID = value
			End Set
		End Property

		Public Property SITEREQUIRED() As System.Nullable(Of Boolean)
			Get
				Return _SITEREQUIRED
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_SITEREQUIRED = value
			End Set
		End Property

		''' <summary>
		''' The ID comes from ConstituentNameFormatAddForm.SpecId rather than from a field, so every
		''' instance reports the same form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentNameFormatAddForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' This merges rather than replaces: each property is assigned only when
		''' TryGetValueForPropertyAssignment reports success, so a field missing from dfi keeps its
		''' current value. For example, an item holding only CUSTOMNAME changes CUSTOMNAME and
		''' nothing else. A Nothing dfi returns with no change.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then Return

			Dim propValue As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim guidValue As System.Guid = System.Guid.Empty
			Dim booleanValue As Boolean

			'NAMEFORMATFUNCTIONID
			guidValue = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("NAMEFORMATFUNCTIONID", guidValue)) Then
				Me.NAMEFORMATFUNCTIONID = guidValue
			End If

			'NAMEFORMATTYPECODEID
			guidValue = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("NAMEFORMATTYPECODEID", guidValue)) Then
				Me.NAMEFORMATTYPECODEID = guidValue
			End If

			'PRIMARYADDRESSEE
			booleanValue = Nothing
			' In VB, assigning Nothing to a Boolean gives False, so each flag lookup starts from
			' False. On failure the property stays as it was; it is not set to False.
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE", booleanValue)) Then
				Me.PRIMARYADDRESSEE = booleanValue
			End If

			'PRIMARYSALUTATION
			booleanValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION", booleanValue)) Then
				Me.PRIMARYSALUTATION = booleanValue
			End If

			'CUSTOMNAME
			strValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CUSTOMNAME", strValue)) Then
				Me.CUSTOMNAME = strValue
			End If

			'SITEID
			guidValue = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SITEID", guidValue)) Then
				Me.SITEID = guidValue
			End If

			'SITEREQUIRED
			booleanValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", booleanValue)) Then
				Me.SITEREQUIRED = booleanValue
			End If

			'NAMEFORMATFUNCTIONS
			propValue = Nothing
			dff = Nothing
			' The collection is read raw through TryGetValue. It is skipped when the field is
			' absent, when its value is Nothing or DBNull, or when Items is Nothing, and in each
			' of those cases NAMEFORMATFUNCTIONS keeps its earlier value.
			If dfi.TryGetValue("NAMEFORMATFUNCTIONS", dff) AndAlso (dff IsNot Nothing) Then
				propValue = dff.Value
				If (propValue IsNot Nothing) AndAlso (propValue IsNot System.DBNull.Value) Then
					' propValue is typed Object, so Items is resolved late-bound at run time. Each
					' element must be a DataFormItem for the For Each cast below to succeed.
					propValue = propValue.Items

					'Create list of structured items
					If (propValue IsNot Nothing) Then
						' Rows keep their source order. An Items collection with three entries
						' yields a three-element array, and an empty one yields an empty array
						' rather than Nothing.
						Dim propItems As New System.Collections.Generic.List(Of NAMEFORMATFUNCTIONS_DATAITEM)
						For Each dfiItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In propValue
							Dim item As New NAMEFORMATFUNCTIONS_DATAITEM()
							item.SetValues(dfiItem)
							propItems.Add(item)
						Next

						'Set the property to the array
						propValue = propItems.ToArray()
						Me.NAMEFORMATFUNCTIONS = propValue
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' A new item is built on every call, so repeated saves share no state. Only
		''' NAMEFORMATFUNCTIONID through SITEID are written; SITEREQUIRED and NAMEFORMATFUNCTIONS
		''' are loaded by SetValues but are not placed in the item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

			Dim propValue As Object = Nothing

			'NAMEFORMATFUNCTIONID
			propValue = Nothing
			' Assigning a Nullable to Object boxes it, and a Nullable with no value becomes
			' Nothing, which is the case SetValueIfNotNull is named for.
			propValue = Me.NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("NAMEFORMATFUNCTIONID", propValue)

			'NAMEFORMATTYPECODEID
			propValue = Nothing
			propValue = Me.NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("NAMEFORMATTYPECODEID", propValue)

			'PRIMARYADDRESSEE
			propValue = Nothing
			propValue = Me.PRIMARYADDRESSEE
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE", propValue)

			'PRIMARYSALUTATION
			propValue = Nothing
			propValue = Me.PRIMARYSALUTATION
			dfi.SetValueIfNotNull("PRIMARYSALUTATION", propValue)

			'CUSTOMNAME
			propValue = Nothing
			propValue = Me.CUSTOMNAME
			dfi.SetValueIfNotNull("CUSTOMNAME", propValue)

			'SITEID
			propValue = Nothing
			propValue = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", propValue)

			Return dfi
		End Function

		''' <summary>
		''' This routes the base-class entry point to SetValues, so it shares the same merge and
		''' Nothing handling as the constructors.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		'Nested class for items in class property: NAMEFORMATFUNCTIONS
		Public NotInheritable Class NAMEFORMATFUNCTIONS_DATAITEM
			''' <summary>
			''' Each instance is one row of NAMEFORMATFUNCTIONS; the outer SetValues creates one per
			''' entry in Items.
			''' </summary>
			Private _ID As System.Nullable(Of System.Guid)
			Private _SELECTED As String
			Private _DISPLAY As String
			Private _EXAMPLE As String


			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return _ID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					_ID = value
				End Set
			End Property

			Public Property SELECTED() As String
				Get
					Return _SELECTED
				End Get
				Set(ByVal value As String)
					_SELECTED = value
				End Set
			End Property

			Public Property DISPLAY() As String
				Get
					Return _DISPLAY
				End Get
				Set(ByVal value As String)
					_DISPLAY = value
				End Set
			End Property

			Public Property EXAMPLE() As String
				Get
					Return _EXAMPLE
				End Get
				Set(ByVal value As String)
					_EXAMPLE = value
				End Set
			End Property


			''' <summary>
			''' Unlike the outer SetValues, this has no Nothing check, so dfi must not be Nothing.
			''' As there, each property is set only when its field is found.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim propValue As Object = Nothing
				Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim strValue As String = Nothing
				Dim guidValue As System.Guid = System.Guid.Empty

				'ID
				guidValue = System.Guid.Empty
				If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
					Me.ID = guidValue
				End If

				'SELECTED
				strValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("SELECTED", strValue)) Then
					Me.SELECTED = strValue
				End If

				'DISPLAY
				strValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("DISPLAY", strValue)) Then
					Me.DISPLAY = strValue
				End If

				'EXAMPLE
				strValue = Nothing
				If (dfi.TryGetValueForPropertyAssignment("EXAMPLE", strValue)) Then
					Me.EXAMPLE = strValue
				End If

			End Sub

			''' <summary>
			''' This mirrors the row loader, handing ID, SELECTED, DISPLAY and EXAMPLE to
			''' SetValueIfNotNull in a new item.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim propValue As Object = Nothing

				'ID
				propValue = Nothing
				propValue = Me.ID
				dfi.SetValueIfNotNull("ID", propValue)

				'SELECTED
				propValue = Nothing
				propValue = Me.SELECTED
				dfi.SetValueIfNotNull("SELECTED", propValue)

				'DISPLAY
				propValue = Nothing
				propValue = Me.DISPLAY
				dfi.SetValueIfNotNull("DISPLAY", propValue)

				'EXAMPLE
				propValue = Nothing
				propValue = Me.EXAMPLE
				dfi.SetValueIfNotNull("EXAMPLE", propValue)

				Return dfi
			End Function

		End Class

	End Class
End Namespace
