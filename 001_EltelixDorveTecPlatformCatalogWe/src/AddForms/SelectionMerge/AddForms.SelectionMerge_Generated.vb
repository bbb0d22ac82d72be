' Holds the values of a form that merges two selections, and converts them to and from the
' platform's DataFormItem. Every constructor passes its input into SetValues, which copies each
' field found in the item onto a property and leaves the other properties at their defaults.
' ToDataFormItem goes the other way through BuildDataFormItemForSave. Rows of the GROUPS field
' become GROUPS_DATAITEM objects, and each one fills itself from its own nested item.
Namespace AddForms.SelectionMerge
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SelectionMergeAddDataFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Constructors"
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' A null reply, or a reply without a DataFormItem, gives an object holding only defaults:
		''' MERGETYPECODE is Union and GROUPS is Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If ((reply Is Nothing)  _
						= False) Then
				If ((reply.DataFormItem Is Nothing)  _
							= False) Then
					Me.SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		''' <summary>
		''' The XML text goes through the inherited string overload of SetValuesFromDataFormItem
		''' rather than straight to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		
		Public Property NAME() As String
		
		Public Property DESCRIPTION() As String
		
		''' <summary>
		''' Stays Nothing (HasValue False) when the item has no SELECTIONID1 field; once the field
		''' is read, HasValue is True.
		''' </summary>
		Public Property SELECTIONID1() As System.Nullable(Of Guid)
		
		Public Property SELECTIONID2() As System.Nullable(Of Guid)
		
		''' <summary>
		''' Union is kept when the loaded item carries no MERGETYPECODE field.
		''' </summary>
		Public Property MERGETYPECODE() As MERGETYPECODEVALUES = MERGETYPECODEVALUES.Union
		
		#End Region
		
		#Region "Groups"
		
		''' <summary>
		''' GROUPS and RECORDTYPE are filled by SetValues, but BuildDataFormItemForSave does not
		''' write them, so ToDataFormItem carries only the five editable fields.
		''' </summary>
		Public GROUPS() As GROUPS_DATAITEM
		#End Region
		
		#Region "Strongly typed context properties"
		
		Public Property RECORDTYPE() As String
		#End Region
		
		#Region "Overrides"
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SelectionMergeAddDataForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		#End Region
		
		#Region "Methods"
		
		''' <summary>
		''' Returns at once on a null item. Otherwise each property is set only when its lookup
		''' succeeds, so calling this on an existing object overlays the fields it finds and keeps
		''' the earlier values of absent ones.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			
			Dim propval_string As String
			Dim propval_guid As Guid
			Dim propval_byte As Byte
			Dim groupCollectionValue As Object = Nothing
			Dim dataFormFieldValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim groupDfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			'Begin property assignment for control 'NAME'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", propval_string) Then
				
				Me.NAME = propval_string
			End If
			
			'Begin property assignment for control 'DESCRIPTION'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", propval_string) Then
				
				Me.DESCRIPTION = propval_string
			End If
			
			'Begin property assignment for control 'SELECTIONID1'
			propval_guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("SELECTIONID1", propval_guid) Then
				
				Me.SELECTIONID1 = propval_guid
			End If
			
			'Begin property assignment for control 'SELECTIONID2'
			propval_guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("SELECTIONID2", propval_guid) Then
				
				Me.SELECTIONID2 = propval_guid
			End If
			
			'Begin property assignment for control 'MERGETYPECODE'
			propval_byte = Nothing
			' The byte is cast to the enum with no range check: 2 gives Only_In_First, and a byte
			' such as 9 still converts, to a value with no named member.
			If dfi.TryGetValueForPropertyAssignment("MERGETYPECODE", propval_byte) Then
				
				Me.MERGETYPECODE = CType(propval_byte, MERGETYPECODEVALUES)
			End If
			
			' Begin groups DataSet 'GROUPS'
			groupCollectionValue = Nothing
			dataFormFieldValue = Nothing
			' GROUPS is left as it was when the field is absent, its entry is null, or its value
			' is Nothing or DBNull.
			If dfi.TryGetValue("GROUPS", dataFormFieldValue) Then
				If (dataFormFieldValue Is Nothing) Then
					
				Else
					groupCollectionValue = dataFormFieldValue.Value
					If ((groupCollectionValue Is Nothing)  _
								= False)  _
								AndAlso ((groupCollectionValue Is DBNull.Value)  _
								= False) Then
						
						' Items is read late bound through the Object variable, so the member is
						' resolved at run time against whatever the field value holds.
						groupCollectionValue = groupCollectionValue.Items
						If ((groupCollectionValue Is Nothing)  _
									= False) Then
							Dim groupsList As New List(Of GROUPS_DATAITEM)
							' The loop variable's type converts each entry to a DataFormItem, and
							' entries are mapped in order. Three entries give a three-element
							' GROUPS array; an empty Items gives a zero-length array, not Nothing.
							For Each groupDfi In CType(groupCollectionValue,  _
									System.Collections.IEnumerable)
								
								Dim groupItem As New GROUPS_DATAITEM
								groupItem.SetValues(groupDfi)
								groupsList.Add(groupItem)
							Next
							
							groupCollectionValue = groupsList.ToArray
							Me.GROUPS = CType(groupCollectionValue,  _
									SelectionMergeAddDataFormData.GROUPS_DATAITEM())
						End If
					End If
				End If
			End If
			
			'Begin property assignment for control 'RECORDTYPE'
			propval_string = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", propval_string) Then
				
				Me.RECORDTYPE = propval_string
			End If
			
		End Sub
		
		Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			
			Dim propval As Object = Nothing
			
			propval = Me.NAME
			dfi.SetValueIfNotNull("NAME", propval)
			
			propval = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", propval)
			
			' Boxing the Nullable into Object turns an unset selection into Nothing and a set one
			' into a plain Guid.
			propval = Me.SELECTIONID1
			dfi.SetValueIfNotNull("SELECTIONID1", propval)
			
			propval = Me.SELECTIONID2
			dfi.SetValueIfNotNull("SELECTIONID2", propval)
			
			propval = Me.MERGETYPECODE
			dfi.SetValueIfNotNull("MERGETYPECODE", propval)
			
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		#End Region
		
		
		''' <summary>
		''' One row of GROUPS that carries only a name. It maps to and from a nested DataFormItem
		''' the same way the outer class maps its own fields.
		''' </summary>
		Public NotInheritable Class GROUPS_DATAITEM
			
			#Region "Properties"
			
			Public Property NAME() As String
			#End Region
			
			#Region "Methods"
			
			Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim propval_string As String
				
				'Begin property assignment for control 'NAME'
				propval_string = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", propval_string) Then
					
					Me.NAME = propval_string
				End If
				
			End Sub
			
			Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				
				Dim propval As Object = Nothing
				
				propval = Me.NAME
				dfi.SetValueIfNotNull("NAME", propval)
				
				Return dfi
			End Function
			#End Region
		End Class
		
		''' <summary>
		''' These numbers are what the MERGETYPECODE byte is cast to, so renumbering a member
		''' changes which merge a stored code selects.
		''' </summary>
		Public Enum MERGETYPECODEVALUES
			
			Union = 0
			
			Intersection = 1
			
			Only_In_First = 2
			
			Only_In_Second = 3
			
			Exclusive_Or = 4
		End Enum
	End Class
End Namespace
