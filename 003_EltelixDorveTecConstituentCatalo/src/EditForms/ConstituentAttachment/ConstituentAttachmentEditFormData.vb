' Carries one attachment's fields between the form and a DataFormItem. SetValues copies each field
' from the item into a nullable property, converting CONTEXTTYPE and FILE when they arrive as
' strings. BuildDataFormItemForSave copies the properties back for saving. The reply and
' DataFormItem constructors feed SetValues directly.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentAttachment
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttachmentEditFormData
		Inherits EditFormData

		Public Sub New()
			MyBase.New(DirectCast(Nothing, String))
		End Sub

		''' <summary>
		''' Keeps the request's record id and reads the reply's item only when both the reply and
		''' the item exist; otherwise all properties stay Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)

			If reply IsNot Nothing Then
				If reply.DataFormItem IsNot Nothing Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub

		Public Sub New(ByVal dfi As DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Passes the raw XML to the base class; the DataFormItem overload of
		''' SetValuesFromDataFormItem is overridden at the end of this class to call SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property CONTEXTTYPE As System.Nullable(Of Int32)

		Public Property TITLE As String

		Public Property DATEENTERED As System.Nullable(Of Date)

		Public Property AUTHORID As System.Nullable(Of System.Guid)

		Public Property ATTACHMENTTYPECODEID As System.Nullable(Of System.Guid)

		Public Property FILE As Byte()

		Public Property FILENAME As String

		Public Property DISPLAYEDFILENAME As String

		Public Property FILECHANGED As System.Nullable(Of Boolean)

		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentAttachmentEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim dfv As DataFormFieldValue = Nothing
			Dim str As String = Nothing

			val = Nothing
			dfv = Nothing
			str = Nothing
			dfv = Nothing
			' CONTEXTTYPE may arrive as a string from a data list, so it goes through
			' DataListStringValueToInt; any other non-null value is cast straight to a nullable
			' Int32, and DBNull leaves the property as it was.
			If dfi.TryGetValue("CONTEXTTYPE", dfv) AndAlso dfv IsNot Nothing Then
				val = dfv.Value
				If val IsNot Nothing AndAlso Not val Is DBNull.Value Then
					If TypeOf val Is String Then
						Me.CONTEXTTYPE = DataListUtility.DataListStringValueToInt(CType(val, String))
					Else
						Me.CONTEXTTYPE = CType(val, System.Nullable(Of Int32))
					End If
				End If
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("TITLE", str) Then
				Me.TITLE = str
			End If
			Dim dateDATEENTERED As System.Nullable(Of Date) = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateDATEENTERED) Then
				Me.DATEENTERED = dateDATEENTERED
			End If
			Dim guidAUTHORID As System.Guid = Nothing
			guidAUTHORID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidAUTHORID) Then
				Me.AUTHORID = guidAUTHORID
			End If
			Dim guidATTACHMENTTYPECODEID As System.Guid = Nothing
			guidATTACHMENTTYPECODEID = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPECODEID", guidATTACHMENTTYPECODEID) Then
				Me.ATTACHMENTTYPECODEID = guidATTACHMENTTYPECODEID
			End If
			val = Nothing
			dfv = Nothing
			' Same two-way handling as CONTEXTTYPE: a string is converted with
			' DataListStringValueToByteArray, and anything else must already be a Byte array or
			' the cast throws.
			If dfi.TryGetValue("FILE", dfv) AndAlso dfv IsNot Nothing Then
				val = dfv.Value
				If val IsNot Nothing AndAlso Not val Is DBNull.Value Then
					If TypeOf val Is String Then
						Me.FILE = DataListUtility.DataListStringValueToByteArray(CType(val, String))
					Else
						Me.FILE = CType(val, Byte())
					End If
				End If
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("FILENAME", str) Then
				Me.FILENAME = str
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("DISPLAYEDFILENAME", str) Then
				Me.DISPLAYEDFILENAME = str
			End If
			' The local starts at False, but FILECHANGED is assigned only when the lookup
			' succeeds, so a missing field keeps its prior value, which is Nothing on a fresh
			' instance.
			Dim boolFILECHANGED As Boolean = Nothing
			boolFILECHANGED = False
			If dfi.TryGetValueForPropertyAssignment("FILECHANGED", boolFILECHANGED) Then
				Me.FILECHANGED = boolFILECHANGED
			End If
	End_Function:
			Return
		End Sub

		''' <summary>
		''' CONTEXTTYPE is read by SetValues but has no entry here, so it is not part of the saved
		''' item; the other eight properties are written in declaration order.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			Dim val As Object = Nothing

			val = Me.TITLE
			dfi.SetValueIfNotNull("TITLE", val)
			val = Me.DATEENTERED
			dfi.SetValueIfNotNull("DATEENTERED", val)
			val = Me.AUTHORID
			dfi.SetValueIfNotNull("AUTHORID", val)
			val = Me.ATTACHMENTTYPECODEID
			dfi.SetValueIfNotNull("ATTACHMENTTYPECODEID", val)
			val = Me.FILE
			dfi.SetValueIfNotNull("FILE", val)
			val = Me.FILENAME
			dfi.SetValueIfNotNull("FILENAME", val)
			val = Me.DISPLAYEDFILENAME
			dfi.SetValueIfNotNull("DISPLAYEDFILENAME", val)
			val = Me.FILECHANGED
			dfi.SetValueIfNotNull("FILECHANGED", val)
			Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace
