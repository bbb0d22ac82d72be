' Holds the values of the constituent attachment add form and moves them to and from the
' DataFormItem used by the web API. Loading goes through SetValues, which the constructors and the
' SetValuesFromDataFormItem override reach, and which copies each named field found in the item
' onto a property. Saving goes through ToDataFormItem, which builds a new item from the
' properties. CONTEXTTYPE is read on load but is not written on save, so only the other six fields
' go back. DataFormInstanceID reports the attachment form's spec id.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.ConstituentAttachment

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttachmentAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData


#Region " Code Smith Generated - 4/16/2010 2:38:38 PM Pacific Daylight Time "
		Private _CONTEXTTYPE As Global.System.Nullable(Of Int32)
		Private _TITLE As String
		Private _DATEENTERED As Global.System.Nullable(Of Date)
		Private _AUTHORID As Global.System.Nullable(Of Guid)
		Private _ATTACHMENTTYPECODEID As Global.System.Nullable(Of Guid)
		''' <summary>
		''' Raw attachment bytes. On load, a string form is converted by
		''' DataListStringValueToByteArray; any other value is cast straight to Byte().
		''' </summary>
		Private _FILE As Byte()
		Private _FILENAME As String

		Public Property [CONTEXTTYPE]() As Global.System.Nullable(Of Int32)
			Get
				Return Me._CONTEXTTYPE
			End Get
			Set(value As Global.System.Nullable(Of Int32))
				Me._CONTEXTTYPE = value
			End Set
		End Property

		Public Property [TITLE]() As String
			Get
				Return Me._TITLE
			End Get
			Set(value As String)
				Me._TITLE = value
			End Set
		End Property

		Public Property [DATEENTERED]() As Global.System.Nullable(Of Date)
			Get
				Return Me._DATEENTERED
			End Get
			Set(value As Global.System.Nullable(Of Date))
				Me._DATEENTERED = value
			End Set
		End Property

		Public Property [AUTHORID]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._AUTHORID
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._AUTHORID = value
			End Set
		End Property

		Public Property [ATTACHMENTTYPECODEID]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._ATTACHMENTTYPECODEID
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._ATTACHMENTTYPECODEID = value
			End Set
		End Property

		Public Property [FILE]() As Byte()
			Get
				Return Me._FILE
			End Get
			Set(value As Byte())
				Me._FILE = value
			End Set
		End Property

		Public Property [FILENAME]() As String
			Get
				Return Me._FILENAME
			End Get
			Set(value As String)
				Me._FILENAME = value
			End Set
		End Property

#End Region

		Public Sub New()
			MyBase.New()
		End Sub
	
		''' <summary>
		''' Builds the object from a service load reply. A Nothing reply, or a reply with no
		''' DataFormItem, leaves every property at its default, which is Nothing for these nullable
		''' and reference fields.
		''' </summary>
		Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
	
		Public Sub New(dfi As DataFormItem)
			SetValues(dfi)
		End Sub
	
		''' <summary>
		''' The item XML goes to the base class's string overload of SetValuesFromDataFormItem
		''' instead of straight to SetValues.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentAttachmentAddForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
	
		''' <summary>
		''' Copies each field present in dfi onto its property. A field that is absent, or whose
		''' lookup fails, leaves the property's current value, so a call on an object that already
		''' has values merges into it rather than resetting it. A Nothing dfi returns at once.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			If dfi Is Nothing Then Return
			
			Dim valueObject As Object
			Dim fieldValue As DataFormFieldValue
			Dim strValue As String
			Dim guidValue As Guid
			Dim dateValue As DateTime?
			
			valueObject = Nothing
			fieldValue = Nothing
			strValue = Nothing
			
			valueObject = Nothing
			fieldValue = Nothing
			' CONTEXTTYPE is read raw, not through TryGetValueForPropertyAssignment, so that both
			' a string form and an already typed value can be handled. Nothing and DBNull are
			' skipped and the old value stays.
			If dfi.TryGetValue("CONTEXTTYPE", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
					
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						If TypeOf valueObject Is String Then
							' A string is parsed by DataListStringValueToInt; any other value is
							' cast, so a boxed Int32 of 5 sets CONTEXTTYPE to 5.
							Me.CONTEXTTYPE = DataListUtility.DataListStringValueToInt(CType(valueObject, String))
						Else
							Me.CONTEXTTYPE = CType(valueObject, Global.System.Nullable(Of Int32))
						End If
					End If
				End If
			End If

			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("TITLE", strValue) Then
				Me.TITLE = strValue
			End If

			dateValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateValue) Then
				Me.DATEENTERED = dateValue
			End If

			guidValue = Nothing
			' guidValue is a plain Guid, so a successful lookup always gives AUTHORID a value,
			' never Nothing.
			If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
				Me.AUTHORID = guidValue
			End If

			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPECODEID", guidValue) Then
				Me.ATTACHMENTTYPECODEID = guidValue
			End If

			valueObject = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("FILE", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
							
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						If TypeOf valueObject Is String Then
							Me.FILE = DataListUtility.DataListStringValueToByteArray(CType(valueObject, String))
						Else
							Me.FILE = CType(valueObject, Byte())
						End If
					End If
				End If
			End If

			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("FILENAME", strValue) Then
				Me.FILENAME = strValue
			End If

		End Sub


		'   this binds from the Public Properties to the DataFormItem
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As DataFormItem = New DataFormItem()
			Dim valueObject As Object
			valueObject = Nothing
			
			' Each property is boxed into valueObject. A Nullable with no value boxes to Nothing,
			' which is what SetValueIfNotNull receives for an unset field.
			valueObject = Me.TITLE
			dfi.SetValueIfNotNull("TITLE", valueObject)

			valueObject = Me.DATEENTERED
			dfi.SetValueIfNotNull("DATEENTERED", valueObject)

			valueObject = Me.AUTHORID
			dfi.SetValueIfNotNull("AUTHORID", valueObject)

			valueObject = Me.ATTACHMENTTYPECODEID
			dfi.SetValueIfNotNull("ATTACHMENTTYPECODEID", valueObject)

			valueObject = Me.FILE
			dfi.SetValueIfNotNull("FILE", valueObject)

			valueObject = Me.FILENAME
			dfi.SetValueIfNotNull("FILENAME", valueObject)
			

			Return dfi
		End Function

		''' <summary>
		''' Lets the base class push a DataFormItem into this object through the same SetValues path
		''' the constructors use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
