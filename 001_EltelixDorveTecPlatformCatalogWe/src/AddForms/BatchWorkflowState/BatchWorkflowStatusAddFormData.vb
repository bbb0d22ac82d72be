#Region "Using directives"
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace AddForms.BatchWorkflowState
	''' <summary>
	''' Add-form data for a batch workflow status. It holds six scalar fields plus a PERMISSIONS
	''' repeater, read from and written to a DataFormItem under the upper-case field names used
	''' below.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchWorkflowStatusAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Declarations"

				Private _NAME As String

				''' <summary>
				''' These initializers are the values sent on save when the caller sets nothing. For
				''' example, a fresh instance submits ALLOWEDIT = True and OVERDUEIN = 0. Setting a
				''' field to Nothing leaves it out of the saved item.
				''' </summary>
				Private _ISINITIALSTATE As System.Nullable(Of Boolean) = false

				Private _ALLOWEDIT As System.Nullable(Of Boolean) = true

				Private _ALLOWCOMMIT As System.Nullable(Of Boolean) = false

				Private _ENFORCETOTALMATCHING As System.Nullable(Of Boolean) = false

				''' <summary>
				''' Byte, so only 0 to 255 can be held or sent.
				''' </summary>
				Private _OVERDUEIN As System.Nullable(Of Byte) = 0

		''' <summary>
		''' Nothing until loaded or set. While it is Nothing, no PERMISSIONS entry is written on
		''' save.
		''' </summary>
		Public PERMISSIONS As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM() 

				
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		'''  Creates a new instance and initializes the fields with the defaults specified in the metadata.
		''' </summary>
		Public Sub New()
		End Sub
		
		''' <summary>
		''' Creates a new instance and initializes the fields using the DataFormItem within the reply.
		''' </summary>
		''' <param name="reply">The DataFormLoadReply that contains the data form values.</param>
		''' <param name="request">The DataFormLoadRequest used to retrieve the data form item.</param>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		    ' A null reply, or a reply without an item, leaves every field at its initializer. The
		    ' request is not read here.
		    If ((Not (reply) Is Nothing) _
		                AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
		        SetValues(reply.DataFormItem)
		    End If
		End Sub
		
		''' <summary>
		''' Creates a new instance and initializes the fields with the values in the data form item.
		''' </summary>
		''' <param name="dfi">The data form item to load the values from.</param>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		    MyBase.New()
		
		    SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Creates a new instance and initializes the fields with the values in the data form item xml.
		''' </summary>
		''' <param name="dataFormItemXml">The xml that represents a data form item.</param>
		Public Sub New(ByVal dataFormItemXml As String)
		    MyBase.New()
		
		    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		
		''' <summary>
		'''  Represents the datafield: NAME
		''' </summary>
		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: ISINITIALSTATE
		''' </summary>
		Public Property ISINITIALSTATE As System.Nullable(Of Boolean)
			Get
				Return _ISINITIALSTATE
			End Get
			Set
				_ISINITIALSTATE = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: ALLOWEDIT
		''' </summary>
		Public Property ALLOWEDIT As System.Nullable(Of Boolean)
			Get
				Return _ALLOWEDIT
			End Get
			Set
				_ALLOWEDIT = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: ALLOWCOMMIT
		''' </summary>
		Public Property ALLOWCOMMIT As System.Nullable(Of Boolean)
			Get
				Return _ALLOWCOMMIT
			End Get
			Set
				_ALLOWCOMMIT = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: ENFORCETOTALMATCHING
		''' </summary>
		Public Property ENFORCETOTALMATCHING As System.Nullable(Of Boolean)
			Get
				Return _ENFORCETOTALMATCHING
			End Get
			Set
				_ENFORCETOTALMATCHING = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: OVERDUEIN
		''' </summary>
		Public Property OVERDUEIN As System.Nullable(Of Byte)
			Get
				Return _OVERDUEIN
			End Get
			Set
				_OVERDUEIN = value
			End Set
		End Property

		''' <summary>
		''' DataFormInstanceID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Ties this data object to the spec ID held by BatchWorkflowStatusAddForm, so both
				' name the same form.
				Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddForm.SpecId
			End Get
		End Property
		
		#End Region
		
		#Region "Methods"
		
		''' <summary>
		''' Creates an instance of the DataFormItem representing this object.
		''' </summary>
		''' <returns>The DataFormItem.</returns>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		    Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' Initializes the field values from the DataFormItem.
		''' </summary>
		''' <param name="dfi">The data form item.</param>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then ' Nothing can be done when the item is null.
		    Return
		End If
		
		' The value of fields will be read into these variables before assignment to
		' avoid multiple checks on the existence of keys in the item.
		Dim lvalue As Object = Nothing
		Dim dffv As DataFormFieldValue = Nothing
		Dim tmpString As String = Nothing
		Dim tmpLookup As String = Nothing

			
				tmpString = Nothing
			
			' Each field is assigned only when the lookup returns True. Otherwise the property
			' keeps its current value, so a missing ALLOWEDIT stays True from its initializer.
			If dfi.TryGetValueForPropertyAssignment("NAME", tmpString) Then
				Me.NAME = tmpString
			End If
				
			Dim tmpBoolean0 As Boolean = false

			
			If dfi.TryGetValueForPropertyAssignment("ISINITIALSTATE", tmpBoolean0) Then
				Me.ISINITIALSTATE = tmpBoolean0
			End If
				
			Dim tmpBoolean1 As Boolean = false

			
			If dfi.TryGetValueForPropertyAssignment("ALLOWEDIT", tmpBoolean1) Then
				Me.ALLOWEDIT = tmpBoolean1
			End If
				
			Dim tmpBoolean2 As Boolean = false

			
			If dfi.TryGetValueForPropertyAssignment("ALLOWCOMMIT", tmpBoolean2) Then
				Me.ALLOWCOMMIT = tmpBoolean2
			End If
				
			Dim tmpBoolean3 As Boolean = false

			
			If dfi.TryGetValueForPropertyAssignment("ENFORCETOTALMATCHING", tmpBoolean3) Then
				Me.ENFORCETOTALMATCHING = tmpBoolean3
			End If
				
			Dim tmpEnum4 As Byte = 0

			
			' Read as a plain Byte, then stored into the Nullable(Of Byte) property only on
			' success.
			If dfi.TryGetValueForPropertyAssignment("OVERDUEIN", tmpEnum4) Then
				Me.OVERDUEIN = tmpEnum4
			End If

			' Other object types do not have special handling, so only the raw value
		        ' needs to be read and converted for these.
				
		        lvalue = Nothing
				dffv = Nothing
		        ' Unlike the scalar fields, the repeater is read as a raw field value so its
		        ' nested items can be converted one by one.
		        If dfi.TryGetValue("PERMISSIONS", dffv) Then
		            If dffv IsNot Nothing Then
		                lvalue = dffv.Value
		            End If
		
					' When this is null, then Nothing value is used instead.
					If (lvalue IsNot Nothing) AndAlso (lvalue IsNot DBNull.Value) Then

		
					#Region "ArrayList movers for property PERMISSIONS"

					' lvalue is typed Object, so Items is resolved by late binding at run time.
					lvalue = lvalue.Items

					' Convert the list of items into the array.
					If (lvalue IsNot Nothing) Then
						' Rebuilds the array in item order. The result replaces PERMISSIONS
						' outright, so entries from an earlier load are dropped rather than
						' merged. An empty item list gives an empty array, not Nothing.
						Dim updatedArray As System.Collections.Generic.List(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM) = New System.Collections.Generic.List(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM)()
						For Each currentDataItem As DataFormItem In lvalue
							Dim targetItem As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM()
							targetItem.SetValues(currentDataItem)
							updatedArray.Add(targetItem)
						Next
						lvalue = updatedArray.ToArray()
						PERMISSIONS = CType(lvalue, Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM())
					End If

					#End Region

					End If
		            End If
		End Sub
		
		''' <summary>
		''' Creates a DataFormItem containing the appropriate values from the properties.
		''' </summary>
		''' <returns>The newly allocated item.</returns>
		''' <remarks>This item only contains values marked for save.</remarks>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		    Dim si As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
		
		' The value of fields will be read into these variables before setting them on
		' the item.
		Dim valueToSet As Object = Nothing

		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.NAME
		si.SetValueIfNotNull("NAME", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.ISINITIALSTATE
		si.SetValueIfNotNull("ISINITIALSTATE", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.ALLOWEDIT
		si.SetValueIfNotNull("ALLOWEDIT", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.ALLOWCOMMIT
		si.SetValueIfNotNull("ALLOWCOMMIT", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.ENFORCETOTALMATCHING
		si.SetValueIfNotNull("ENFORCETOTALMATCHING", valueToSet)
		
		' This property has no special handling. Simply get the value contained and,
		' assuming that it is not NULL, set the value of the property on the
		' instance.

		
		valueToSet = Me.OVERDUEIN
		si.SetValueIfNotNull("OVERDUEIN", valueToSet)
				
				' An empty array still produces a PERMISSIONS entry with zero items; only Nothing
				' omits it.
				valueToSet = PERMISSIONS
				' Process items in the repeater for save.
				If (valueToSet IsNot Nothing) AndAlso (valueToSet IsNot DBNull.Value) Then

					Dim items As System.Collections.Generic.List(Of DataFormItem) = new System.Collections.Generic.List(Of DataFormItem)()
					For Each currentDataItem As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM In CType(valueToSet, Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM())
						' Each element goes through its own builder, so only the fields that
						' builder writes reach the service.
						Dim tempItem = currentDataItem.BuildDataFormItemForSave()
						items.Add(tempItem)
					Next
		
					valueToSet = items.ToArray()
				End If
		
				' Repeater properties have no special handling. Simply use the
				' value contained in the property. Repeater properties can only be set
				' if the array is not Nothing.
				si.SetValueIfNotNull("PERMISSIONS", valueToSet)
		        Return si
		End Function

		''' <summary>
		''' Sets values for this instance from a DataFormItem.
		''' </summary>
		''' <param name="dataFormItem">The DataFormItem to set the values from.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		    SetValues(dataFormItem)
		End Sub
		
		#End Region
		
		''' <summary>
		''' This class represents the values that make up each item in the repeater.
		''' </summary>
		Public NotInheritable Class PERMISSIONS_DATAITEM

			#Region "Declarations"

			Public Enum GRANTORDENYVALUES
				Value2 = 2 
				Granted = 1 
				Denied = 0 
			End Enum

					Private _ID As System.Nullable(Of Guid)

					Private _SYSTEMROLEID As System.Nullable(Of Guid)

					Private _NAME As String

					''' <summary>
					''' A non-nullable enum field starts at 0, which is Denied. An item never given
					''' a value therefore saves as Denied.
					''' </summary>
					Private _GRANTORDENY As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES
			#End Region

			#Region "Constructors"

			''' <summary>
			''' Creates a new instance of the PERMISSIONS_DATAITEM element.
			''' </summary>
			Public Sub New()

			End Sub

			#End Region

			#Region "Properties"

					''' <summary>
					'''  Represents the datafield: ID
					''' </summary>
					Public Property ID As System.Nullable(Of Guid)
					    Get
					        Return _ID
					    End Get
					    Set
					        _ID = value
					    End Set
					End Property

					''' <summary>
					'''  Represents the datafield: SYSTEMROLEID
					''' </summary>
					Public Property SYSTEMROLEID As System.Nullable(Of Guid)
					    Get
					        Return _SYSTEMROLEID
					    End Get
					    Set
					        _SYSTEMROLEID = value
					    End Set
					End Property

					''' <summary>
					'''  Represents the datafield: NAME
					''' </summary>
					Public Property NAME As String
					    Get
					        Return _NAME
					    End Get
					    Set
					        _NAME = value
					    End Set
					End Property

					''' <summary>
					'''  Represents the datafield: GRANTORDENY
					''' </summary>
					Public Property GRANTORDENY As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES
					    Get
					        Return _GRANTORDENY
					    End Get
					    Set
					        _GRANTORDENY = value
					    End Set
					End Property

			#End Region

			#Region "Methods"

			''' <summary>
			''' Sets the values for the item properties from the appropriate item values.
			''' </summary>
			''' <param name="dfi">The item to get the values from.</param>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

				' The value of fields will be read into these variables before assignment to this instance.
				Dim lvalue As Object = Nothing
				Dim dffv As DataFormFieldValue = Nothing
				Dim tmpString As String = Nothing
				Dim tmpLookup As String = Nothing

						Dim tmpGuidID As Guid = Guid.Empty
						' Same rule as the parent: a field absent from the item leaves the
						' property unchanged.
						If dfi.TryGetValueForPropertyAssignment("ID", tmpGuidID) Then
							Me.ID = tmpGuidID
						End If
								
								Dim tmpGuidSYSTEMROLEID As Guid = Guid.Empty
								If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", tmpGuidSYSTEMROLEID) Then
									Me.SYSTEMROLEID = tmpGuidSYSTEMROLEID
								End If
								
								tmpString = Nothing
								If dfi.TryGetValueForPropertyAssignment("NAME", tmpString) Then
									Me.NAME = tmpString
								End If
								
							   ' Other object types do not have special handling, so only the raw value
		                                        ' needs to be read and converted for these.
		
			                                lvalue = Nothing
											dffv = Nothing
		                                    ' GRANTORDENY is read raw; text is parsed by name or number and
		                                    ' anything else cast to GRANTORDENYVALUES, so 1 becomes Granted.
		                                    If dfi.TryGetValue("GRANTORDENY", dffv) Then
		                                        If dffv IsNot Nothing Then
		                                            lvalue = dffv.Value
		                                        End If
		
												' When null, the property keeps its value.
												If (lvalue IsNot Nothing) AndAlso (lvalue IsNot DBNull.Value) Then

												If TypeOf lvalue Is String Then
			                                        Me.GRANTORDENY = CType(System.Enum.Parse(GetType(Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES), CStr(lvalue)), Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
			                                    Else
			                                        Me.GRANTORDENY = CType(lvalue, Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowState.BatchWorkflowStatusAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES)
												End If
												End If
		                                    End If

				End Sub

			''' <summary>
			''' Builds an item representing the values of the properties.
			''' </summary>
			''' <returns>The new item.</returns>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' NAME is read on load but never written here. The saved item carries only ID,
				' SYSTEMROLEID and GRANTORDENY.
				Dim si As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

				' The value of fields will be read into these variables before setting them on the item.
				Dim valueToSet As Object = Nothing

						' This property has no special handling. Simply get the value contained and, assuming that it is not NULL, set the value of the
						' property on the instance.

						
						valueToSet = Me.ID
						si.SetValueIfNotNull("ID", valueToSet)

								' This property has no special handling. Simply get the value contained and, assuming that it is not NULL, set the value of the
								' property on the instance.

						
						valueToSet = Me.SYSTEMROLEID
						si.SetValueIfNotNull("SYSTEMROLEID", valueToSet)

								' This property has no special handling. Simply get the value contained and, assuming that it is not NULL, set the value of the
								' property on the instance.

						
						valueToSet = Me.GRANTORDENY
						' GRANTORDENY is never Nothing, so this entry is always written.
						si.SetValueIfNotNull("GRANTORDENY", valueToSet)

						Return si
				End Function

			#End Region

		End Class

	End Class

End Namespace
