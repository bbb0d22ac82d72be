' Maps one page-action-group data form between the service's DataFormItem format and typed
' properties. The fields are a context record-type GUID, an expression data-form GUID and list, a
' resource file name, the group XML and translation rows. All reading happens in SetValues, which
' is reached through the reply constructor, the DataFormItem constructor or
' SetValuesFromDataFormItem, and it delegates each collection child to a nested item class.
' ToDataFormItem builds the outgoing item and writes only PAGEACTIONGROUPXML. DataFormInstanceID
' links this object to PageActionGroupActionsEditForm's spec ID.
#Region "Namespace"
Imports System
Imports System.Collections.Generic
Imports System.Linq

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Data
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.PageActionGroup
#End Region
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PageActionGroupActionsEditFormData
		Inherits EditFormData

		''' <summary>
		''' Entry of the PAGEEXPRESSIONDATAFORMS collection, carrying one optional GUID.
		''' </summary>
		Public NotInheritable Class PAGEEXPRESSIONDATAFORMS_DATAITEM
			Friend Sub SetValues(dfi As DataFormItem)
				Dim objValue As Object = Nothing
                Dim dff As DataFormFieldValue = Nothing


                Dim val0 As Guid = Guid.Empty
                ' The property is assigned only when the lookup succeeds. An absent field
                ' therefore keeps it Nothing rather than Guid.Empty, even though the lookup
                ' variable starts at Guid.Empty.
                If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", val0) Then DATAFORMINSTANCEID = val0 

			End Sub

			''' <summary>
			''' Builds an item with no fields set, so nothing from this entry is written back.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem()
				Dim objValue As Object = Nothing


                Return dfi
			End Function

			Private _DATAFORMINSTANCEID As System.Nullable(Of Guid)
			Public Property DATAFORMINSTANCEID() As System.Nullable(Of Guid)
				Get 
					Return _DATAFORMINSTANCEID
				End Get
				Set(ByVal value As System.Nullable(Of Guid))
					_DATAFORMINSTANCEID = value
				End Set
			End Property
		End Class

		''' <summary>
		''' Translation row with KEYVALUE and DESCRIPTION strings, read from a child item of the
		''' TRANSLATIONS collection.
		''' </summary>
		Public NotInheritable Class TRANSLATIONS_DATAITEM
			Friend Sub SetValues(dfi As DataFormItem)
				Dim objValue As Object = Nothing
                Dim dff As DataFormFieldValue = Nothing

				dff = Nothing

                Dim val0 As String = Nothing
                val0 = Nothing
                ' A failed lookup leaves the property unchanged, and val0 is reset so that one
                ' field's value cannot carry into the next read.
                If dfi.TryGetValueForPropertyAssignment("KEYVALUE", val0) Then KEYVALUE = val0 
                val0 = Nothing
                If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", val0) Then DESCRIPTION = val0 
			End Sub

			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As DataFormItem = New DataFormItem()
				Dim objValue As Object = Nothing



				objValue = KEYVALUE
				' Fields that are Nothing are omitted, so a row with only KEYVALUE set yields an
				' item with a single field.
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
			' RecordID is read from request, so request is required. reply and its item may be
			' Nothing, which leaves the properties unset.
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
				' Skipping a Nothing item leaves every property at its default: Nothing for the
				' GUIDs, strings and arrays.
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			' The XML form is handed to the overridable SetValuesFromDataFormItem instead of to
			' SetValues.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Private _PAGECONTEXTRECORDTYPEID As System.Nullable(Of Guid)
		Public Property PAGECONTEXTRECORDTYPEID() As System.Nullable(Of Guid)
			Get 
				Return _PAGECONTEXTRECORDTYPEID
			End Get
			Set(ByVal value As System.Nullable(Of Guid))
				_PAGECONTEXTRECORDTYPEID = value
			End Set
		End Property
		Private _PAGEEXPRESSIONDATAFORMID As System.Nullable(Of Guid)
		Public Property PAGEEXPRESSIONDATAFORMID() As System.Nullable(Of Guid)
			Get 
				Return _PAGEEXPRESSIONDATAFORMID
			End Get
			Set(ByVal value As System.Nullable(Of Guid))
				_PAGEEXPRESSIONDATAFORMID = value
			End Set
		End Property
		''' <summary>
		''' Remains Nothing unless SetValues finds a populated PAGEEXPRESSIONDATAFORMS field. A list
		''' without entries becomes an empty array, not Nothing.
		''' </summary>
		Public PAGEEXPRESSIONDATAFORMS() As PAGEEXPRESSIONDATAFORMS_DATAITEM
		Private _PAGERESOURCEFILE As String
		Public Property PAGERESOURCEFILE() As String
			Get 
				Return _PAGERESOURCEFILE
			End Get
			Set(ByVal value As String)
				_PAGERESOURCEFILE = value
			End Set
		End Property
		Private _PAGEACTIONGROUPXML As String
		Public Property PAGEACTIONGROUPXML() As String
			Get 
				Return _PAGEACTIONGROUPXML
			End Get
			Set(ByVal value As String)
				_PAGEACTIONGROUPXML = value
			End Set
		End Property
		''' <summary>
		''' Remains Nothing unless a usable TRANSLATIONS collection is found. Each element is built
		''' from one child item in source order.
		''' </summary>
		Public TRANSLATIONS() As TRANSLATIONS_DATAITEM

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Uses the spec ID that PageActionGroupActionsEditForm.CreateLoadRequest attaches
				' to its request.
				Return PageActionGroupActionsEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim objValue As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            Dim val0 As Guid = Guid.Empty
            ' Each nullable GUID is set only when its lookup succeeds. val0 is reset to Guid.Empty
            ' before the second lookup.
            If dfi.TryGetValueForPropertyAssignment("PAGECONTEXTRECORDTYPEID", val0) Then PAGECONTEXTRECORDTYPEID = val0 
            val0 = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PAGEEXPRESSIONDATAFORMID", val0) Then PAGEEXPRESSIONDATAFORMID = val0 

			objValue = Nothing
            dff = Nothing
            ' Unpacking needs the field present, a value that is neither Nothing nor DBNull, and a
            ' non-Nothing Items member. Items is reached by late binding on Object, which needs
            ' Option Strict Off. If any check fails, the array is not replaced.
            If dfi.TryGetValue("PAGEEXPRESSIONDATAFORMS", dff) Then
				If dff IsNot Nothing Then
                    objValue = dff.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim list As New System.Collections.Generic.List(Of PAGEEXPRESSIONDATAFORMS_DATAITEM)
							' The loop converts each child to DataFormItem and throws if one is of
							' another type. Two children give a two-element array, in order.
							For Each cdfi As DataFormItem In DirectCast(objValue, System.Collections.IEnumerable)
								Dim item As New PAGEEXPRESSIONDATAFORMS_DATAITEM()
								item.SetValues(cdfi)
								list.Add(item)
							Next
							objValue = list.ToArray()
							Me.PAGEEXPRESSIONDATAFORMS = DirectCast(objValue, PAGEEXPRESSIONDATAFORMS_DATAITEM())
						End If
					End If
				End If
			End If
			Dim val1 As String = Nothing
			val1 = Nothing
			' The String lookups use val1 because val0 is a Guid. Each property is assigned only
			' when its field is found.
			If dfi.TryGetValueForPropertyAssignment("PAGERESOURCEFILE", val1) Then PAGERESOURCEFILE = val1
			val1 = Nothing
			If dfi.TryGetValueForPropertyAssignment("PAGEACTIONGROUPXML", val1) Then PAGEACTIONGROUPXML = val1
			objValue = Nothing
            dff = Nothing
            ' Processed independently of the expression-forms collection, so either one can load
            ' when the other is absent.
            If dfi.TryGetValue("TRANSLATIONS", dff) Then
				If dff IsNot Nothing Then
                    objValue = dff.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim list As New System.Collections.Generic.List(Of TRANSLATIONS_DATAITEM)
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



            objValue = PAGEACTIONGROUPXML
            ' Only the group XML is written. The GUIDs, resource file and both collections stay
            ' out of the saved item, and a Nothing PAGEACTIONGROUPXML produces an item with no
            ' fields.
            dfi.SetValueIfNotNull("PAGEACTIONGROUPXML", objValue)
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Funnels the inherited entry point into SetValues, so the same field rules apply here
            ' as in the constructors.
            Me.SetValues(dataFormItem)
        End Sub

	End Class

#Region "Namespace"
End Namespace
#End Region
