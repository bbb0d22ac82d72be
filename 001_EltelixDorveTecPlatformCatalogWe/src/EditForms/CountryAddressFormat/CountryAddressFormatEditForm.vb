' Loads and saves the data for a country address format edit form through the platform's data-form
' services. CountryAddressFormatEditForm turns a record ID into a load request tagged with this
' form's spec ID. CountryAddressFormatEditFormData takes a NAME, a FORMATSTRING and a list of
' address formats from the returned item. Each entry in that list is read by the nested
' ADDRESSFORMATS_DATAITEM class. Saving goes through BuildDataFormItemForSave.
Namespace EditForms.CountryAddressFormat

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryAddressFormatEditForm

		''' <summary>
		''' The shared spec ID; DataFormInstanceID returns it so the data object names the same form
		''' the loader asked for.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{a7fc1f93-0e21-4499-bb80-c10c04bb4e89}")

		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
			Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Load the data object using the specified RecordID
		''' </summary>
		Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As CountryAddressFormatEditFormData
			' Builds a request for this spec, sets the record, then defers to the request
			' overload.
			Dim request = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As CountryAddressFormatEditFormData
			Return WebAPI.DataFormServices.GetFormData (Of CountryAddressFormatEditFormData)(provider, request)
		End Function

	End Class
	
	''' <summary>
	''' Property bag for one address format record, with its list of format items in ADDRESSFORMATS.
	''' </summary>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryAddressFormatEditFormData
		Inherits WebAPI.EditFormData
		
		Private _NAME As System.String
		Private _FORMATSTRING As System.String
		''' <summary>
		''' One row of the ADDRESSFORMATS collection; its FORMATSTRING is separate from the outer
		''' class's property of the same name.
		''' </summary>
		Public NotInheritable Class ADDRESSFORMATS_DATAITEM

			Private _FORMATID As System.Nullable(Of System.Guid)
			Private _FORMATSTRING As System.String

			Public Property FORMATID() As System.Nullable(Of System.Guid)
					Get
						Return Me._FORMATID
					End Get
					Set
						Me._FORMATID = value
					End Set
			End Property
					
			Public Property FORMATSTRING() As System.String
					Get
						Return Me._FORMATSTRING
					End Get
					Set
						Me._FORMATSTRING = value
					End Set
			End Property
					
			''' <summary>
			''' Fills a row from one child item; a field missing from it leaves that property as it
			''' was.
			''' </summary>
			Friend Sub SetValues (ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempObject As [Object] = Nothing
				Dim fieldValue As XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim tempString As String = Nothing
				Dim tempGuid As Guid
				Dim tempDateTime as DateTime?

				
					tempGuid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("FORMATID", tempGuid) Then
				  Me.FORMATID = tempGuid
				End If
				
					tempString = Nothing
				If dfi.TryGetValueForPropertyAssignment("FORMATSTRING", tempString) Then
				  Me.FORMATSTRING = tempString
				End If
				
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			    Dim dfi As New XmlTypes.DataForms.DataFormItem()
			    Dim tempObject As [Object] = Nothing

				
			    Return dfi
			End Function

		End Class
		
	
		''' <summary>
		''' A public field, not a property; it stays Nothing until an item that carries an
		''' ADDRESSFORMATS collection is loaded.
		''' </summary>
		Public ADDRESSFORMATS() As ADDRESSFORMATS_DATAITEM
			

		Public Sub New()
			MyBase.New(Nothing)
		End Sub
		
		Friend Sub New (ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
			' request must not be Nothing, because its RecordID is read first.
			MyBase.New (request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New (ByVal dfi As XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				SetValues (dfi)
			End If
		End Sub
		
		Public Sub New (ByVal dataFormItemXml As System.String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


		Public Property NAME() As System.String
			Get
				Return _NAME
			End Get
			Set
				_NAME = Value
			End Set
		End Property
	
		Public Property FORMATSTRING() As System.String
			Get
				Return _FORMATSTRING
			End Get
			Set
				_FORMATSTRING = Value
			End Set
		End Property
	

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return CountryAddressFormatEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Reads the two scalar fields, then rebuilds ADDRESSFORMATS from the item's collection
		''' field.
		''' </summary>
		Friend Sub SetValues (ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim tempObject As [Object] = Nothing
			Dim fieldValue As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempString As String = Nothing
			Dim tempGuid As Guid
			Dim tempDateTime as DateTime?

			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
			  Me.NAME = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FORMATSTRING", tempString) Then
			  Me.FORMATSTRING = tempString
			End If
			
			tempObject = Nothing
			fieldValue = Nothing
			' The collection field goes through TryGetValue and its raw Value, not the typed
			' assignment helper used for scalar fields.
			If dfi.TryGetValue("ADDRESSFORMATS", fieldValue) Then
				If fieldValue IsNot Nothing Then
					tempObject = fieldValue.Value	
				    	' Skips a value that is Nothing or DBNull, leaving any existing array in
				    	' place.
				    	If tempObject IsNot Nothing AndAlso tempObject IsNot DBNull.Value Then
							' Items is reached late-bound through Object, so the actual type of
							' Value is only checked at run time.
							tempObject = tempObject.Items
						    If Not tempObject Is Nothing Then
						        Dim list As New List(Of ADDRESSFORMATS_DATAITEM)()
						        Dim dfi2 As XmlTypes.DataForms.DataFormItem
				    			Dim tempStruct As ADDRESSFORMATS_DATAITEM 
						        ' Each element is cast to a DataFormItem and becomes a new row
						        ' through the row's own SetValues, keeping the source order.
						        For Each dfi2 In CType(tempObject, System.Collections.IEnumerable)
									tempStruct = new ADDRESSFORMATS_DATAITEM
			  				        tempStruct.SetValues(dfi2)

			  				        list.Add(tempStruct)
						        Next
						        ' An empty Items collection yields a zero-length array rather than
						        ' Nothing.
						        tempObject = list.ToArray()
						        Me.ADDRESSFORMATS = CType(tempObject, ADDRESSFORMATS_DATAITEM())
						    End If
						End If
					End If
			End If
			
		End Sub
		
		''' <summary>
		''' Writes only NAME and FORMATSTRING; the ADDRESSFORMATS rows are not added to the saved
		''' item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
		    Dim dfi As New XmlTypes.DataForms.DataFormItem()
		    Dim tempObject As [Object] = Nothing

			tempObject = NAME
 			dfi.SetValueIfNotNull("NAME", tempObject)
			
				tempObject = FORMATSTRING
 			dfi.SetValueIfNotNull("FORMATSTRING", tempObject)
			
		    Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			Me.SetValues (dataFormItem)
		End Sub

	End Class
	
End Namespace
