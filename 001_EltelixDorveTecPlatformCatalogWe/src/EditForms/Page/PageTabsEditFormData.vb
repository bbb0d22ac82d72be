' Carries one page-tabs data form between the service's DataFormItem format and typed properties:
' a page spec XML string and an array of key/description translation rows. Every read goes through
' SetValues, which is reached from the reply constructor, the DataFormItem constructor or
' SetValuesFromDataFormItem. Each child of the TRANSLATIONS collection fills its own
' TRANSLATIONS_DATAITEM. Saving goes the other way through ToDataFormItem, which writes back only
' PAGESPECXML. DataFormInstanceID returns PageTabsEditForm's spec ID, so the loader and this data
' object name the same form.
#Region "Namespace"
Imports System
Imports System.Collections.Generic
Imports System.Linq

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Page
#End Region
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PageTabsEditFormData
		Inherits EditFormData

		''' <summary>
		''' One row of the TRANSLATIONS collection, holding two strings that stay Nothing when the
		''' source item lacks the matching field.
		''' </summary>
		Public NotInheritable Class TRANSLATIONS_DATAITEM
			Friend Sub SetValues(dfi As DataFormItem)
				Dim objValue As Object = Nothing
                Dim dff As DataFormFieldValue = Nothing

				dff = Nothing

                Dim val0 As String = Nothing
                val0 = Nothing
                ' A property is assigned only when the lookup succeeds, so a missing KEYVALUE
                ' leaves the property at its prior value. val0 is reset before each lookup so that
                ' every read starts from Nothing.
                If dfi.TryGetValueForPropertyAssignment("KEYVALUE", val0) Then KEYVALUE = val0 
                val0 = Nothing
                If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", val0) Then DESCRIPTION = val0 
			End Sub

			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem()
				Dim objValue As Object = Nothing



				objValue = KEYVALUE
				' SetValueIfNotNull skips Nothing, so a row with no description produces an item
				' that has no DESCRIPTION field at all, rather than one holding a null.
				dfi.SetValueIfNotNull("KEYVALUE", objValue)
				objValue = DESCRIPTION
				dfi.SetValueIfNotNull("DESCRIPTION", objValue)
				Return dfi
			End Function

			Private _KEYVALUE As String
			Public Property KEYVALUE() As String
				Get 
					Return _KEYVALUE
				End Get
				Set(ByVal value As String)
					_KEYVALUE = value
				End Set
			End Property
			Private _DESCRIPTION As String
			Public Property DESCRIPTION() As String
				Get 
					Return _DESCRIPTION
				End Get
				Set(ByVal value As String)
					_DESCRIPTION = value
				End Set
			End Property
		End Class

		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' request is dereferenced for its RecordID, so it must not be Nothing. A Nothing
			' reply, or a reply without an item, just leaves every property unset.
			MyBase.New(request.RecordID)
			' This section can be removed and customized as long as 
			' the default constructor is public.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dfi As DataFormItem)
			' This section can be removed and customized as long as 
			' the default constructor is public.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			' Passes the serialized item to the overridable SetValuesFromDataFormItem instead of
			' calling SetValues directly.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _PAGESPECXML As String
		Public Property PAGESPECXML() As String
			Get 
				Return _PAGESPECXML
			End Get
			Set(ByVal value As String)
				_PAGESPECXML = value
			End Set
		End Property
		''' <summary>
		''' Stays Nothing until SetValues finds a populated TRANSLATIONS field. An item list with no
		''' entries gives a zero-length array instead.
		''' </summary>
		Public TRANSLATIONS() As TRANSLATIONS_DATAITEM

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' This is the same spec ID that PageTabsEditForm.CreateLoadRequest puts on its
				' load request, so loading and saving refer to one form spec.
				Return PageTabsEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim objValue As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing



			objValue = Nothing
			dff = Nothing
            Dim val0 As String = Nothing
            val0 = Nothing
            If dfi.TryGetValueForPropertyAssignment("PAGESPECXML", val0) Then PAGESPECXML = val0 
			objValue = Nothing
            dff = Nothing
            ' The collection is unpacked only when the field exists, its value is neither Nothing
            ' nor DBNull, and its Items member is set. If any check fails, TRANSLATIONS is left
            ' untouched. Items is read through late binding on Object, which requires Option
            ' Strict Off.
            If dfi.TryGetValue("TRANSLATIONS", dff) Then
				If dff IsNot Nothing Then
                    objValue = dff.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim list As New System.Collections.Generic.List(Of TRANSLATIONS_DATAITEM)
							' Each child must be a DataFormItem, or the For Each conversion
							' throws. Rows keep their source order: two children give a
							' two-element array with the first child at index 0.
							For Each cdfi As DataFormItem In DirectCast(objValue, System.Collections.IEnumerable)
								Dim item As New TRANSLATIONS_DATAITEM()
								item.SetValues(cdfi)
								list.Add(item)
							Next
							objValue = list.ToArray()
							Me.TRANSLATIONS = DirectCast(objValue, TRANSLATIONS_DATAITEM())
						End If
					End If
				End If
			End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim objValue As Object = Nothing



            objValue = PAGESPECXML
            ' Only the spec XML is written, and TRANSLATIONS is not part of the saved item. If
            ' PAGESPECXML is Nothing, the item is returned with no fields.
            dfi.SetValueIfNotNull("PAGESPECXML", objValue)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Routes the inherited entry point into the same SetValues the constructors use, so
            ' every load path applies identical field rules.
            Me.SetValues(dataFormItem)
        End Sub

	End Class

#Region "Namespace"
End Namespace
#End Region
