#Region "Using directives"
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace AddForms.BatchWorkflowTask
	''' <summary>
	''' Add-form data for a batch workflow task. All four fields are loaded, but only two are
	''' written back on save.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchWorkflowTaskAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Declarations"

				Private _NAME As String

				Private _BATCHWORKFLOWSTATE As String

				Private _BATCHWORKFLOWID As System.Nullable(Of Guid)

				''' <summary>
				''' Nullable fields start as Nothing and are left out of the saved item until set.
				''' </summary>
				Private _NEXTBATCHWORKFLOWSTATEID As System.Nullable(Of Guid)

		
				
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
		    ' A null reply, or one without a DataFormItem, leaves all four fields at Nothing.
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
		'''  Represents the datafield: BATCHWORKFLOWSTATE
		''' </summary>
		Public Property BATCHWORKFLOWSTATE As String
			Get
				Return _BATCHWORKFLOWSTATE
			End Get
			Set
				_BATCHWORKFLOWSTATE = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: BATCHWORKFLOWID
		''' </summary>
		Public Property BATCHWORKFLOWID As System.Nullable(Of Guid)
			Get
				Return _BATCHWORKFLOWID
			End Get
			Set
				_BATCHWORKFLOWID = value
			End Set
		End Property

		''' <summary>
		'''  Represents the datafield: NEXTBATCHWORKFLOWSTATEID
		''' </summary>
		Public Property NEXTBATCHWORKFLOWSTATEID As System.Nullable(Of Guid)
			Get
				Return _NEXTBATCHWORKFLOWSTATEID
			End Get
			Set
				_NEXTBATCHWORKFLOWSTATEID = value
			End Set
		End Property


		''' <summary>
		''' DataFormInstanceID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Uses the spec ID of BatchWorkflowTaskAddForm so the saved item is matched to the
				' same form.
				Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchWorkflowTask.BatchWorkflowTaskAddForm.SpecId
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
			
			' A field is assigned only when the lookup returns True; a missing key keeps the
			' property's current value.
			If dfi.TryGetValueForPropertyAssignment("NAME", tmpString) Then
				Me.NAME = tmpString
			End If
				
			Dim tmpstr0 As String = Nothing

			
			If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWSTATE", tmpstr0) Then
				Me.BATCHWORKFLOWSTATE = tmpstr0
			End If
				
			Dim tmpGuid1 As Guid = Guid.Empty

			
			' Read as a plain Guid and wrapped into the nullable property only on success.
			If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", tmpGuid1) Then
				Me.BATCHWORKFLOWID = tmpGuid1
			End If
				
			Dim tmpGuid2 As Guid = Guid.Empty

			
			If dfi.TryGetValueForPropertyAssignment("NEXTBATCHWORKFLOWSTATEID", tmpGuid2) Then
				Me.NEXTBATCHWORKFLOWSTATEID = tmpGuid2
			End If

		End Sub
		
		''' <summary>
		''' Creates a DataFormItem containing the appropriate values from the properties.
		''' </summary>
		''' <returns>The newly allocated item.</returns>
		''' <remarks>This item only contains values marked for save.</remarks>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		    ' Only NAME and NEXTBATCHWORKFLOWSTATEID go into the saved item. BATCHWORKFLOWSTATE
		    ' and BATCHWORKFLOWID are read on load but never written, so values set on them are
		    ' not submitted.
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

		
		valueToSet = Me.NEXTBATCHWORKFLOWSTATEID
		si.SetValueIfNotNull("NEXTBATCHWORKFLOWSTATEID", valueToSet)
		        Return si
		End Function

		''' <summary>
		''' Sets values for this instance from a DataFormItem.
		''' </summary>
		''' <param name="dataFormItem">The DataFormItem to set the values from.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		    ' Routes the base class's item-based load through the same SetValues the constructors
		    ' use.
		    SetValues(dataFormItem)
		End Sub
		
		#End Region
		
	End Class

End Namespace
