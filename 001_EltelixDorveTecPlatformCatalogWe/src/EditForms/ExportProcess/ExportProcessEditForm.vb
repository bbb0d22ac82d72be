' Loads and saves the data for an export process edit form through the platform's data-form
' services. ExportProcessEditForm holds the form's spec ID and turns a record ID into a typed
' load. ExportProcessEditFormData holds the query, selection, export definition, record type and
' site references along with a name and description. SetValues reads each field from a
' DataFormItem by name. BuildDataFormItemForSave writes fields back under the same names to save
' them.
Namespace EditForms.ExportProcess

	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportProcessEditForm

		''' <summary>
		''' The shared spec ID; ExportProcessEditFormData.DataFormInstanceID returns it, so loads
		''' and saves name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{639f316a-c775-4d96-9bb3-13fe5f35a36c}")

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
		Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ExportProcessEditFormData
			' Builds a request for this spec, sets the record, then defers to the request
			' overload, which asks the service for an ExportProcessEditFormData.
			Dim request = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As ExportProcessEditFormData
			Return WebAPI.DataFormServices.GetFormData (Of ExportProcessEditFormData)(provider, request)
		End Function

	End Class
	
	''' <summary>
	''' Property bag for one export process; it holds only references and text, and reads or writes
	''' the service only through SetValues and BuildDataFormItemForSave.
	''' </summary>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportProcessEditFormData
		Inherits WebAPI.EditFormData
		
		''' <summary>
		''' Each ID is a Nullable(Of Guid), so Nothing means the field was never loaded or set, as
		''' distinct from any Guid value.
		''' </summary>
		Private _ADHOCQUERYID As System.Nullable(Of System.Guid)
		Private _SMARTQUERYINSTANCEID As System.Nullable(Of System.Guid)
		Private _NAME As System.String
		Private _DESCRIPTION As System.String
		Private _SELECTIONID As System.Nullable(Of System.Guid)
		Private _EXPORTDEFINITIONID As System.Nullable(Of System.Guid)
		Private _RECORDTYPENAME As System.String
		Private _RECORDTYPEID As System.Nullable(Of System.Guid)
		Private _SITEID As System.Nullable(Of System.Guid)
		Public Sub New()
			MyBase.New(Nothing)
		End Sub
		
		''' <summary>
		''' request must not be Nothing, since its RecordID is read first; a reply with no item
		''' leaves every field unset.
		''' </summary>
		Friend Sub New (ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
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
		
		''' <summary>
		''' Passes the raw XML to the base class's string overload, which does the parsing.
		''' </summary>
		Public Sub New (ByVal dataFormItemXml As System.String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


		Public Property ADHOCQUERYID() As System.Nullable(Of System.Guid)
			Get
				Return _ADHOCQUERYID
			End Get
			Set
				_ADHOCQUERYID = Value
			End Set
		End Property
	
		Public Property SMARTQUERYINSTANCEID() As System.Nullable(Of System.Guid)
			Get
				Return _SMARTQUERYINSTANCEID
			End Get
			Set
				_SMARTQUERYINSTANCEID = Value
			End Set
		End Property
	
		Public Property NAME() As System.String
			Get
				Return _NAME
			End Get
			Set
				_NAME = Value
			End Set
		End Property
	
		Public Property DESCRIPTION() As System.String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = Value
			End Set
		End Property
	
		Public Property SELECTIONID() As System.Nullable(Of System.Guid)
			Get
				Return _SELECTIONID
			End Get
			Set
				_SELECTIONID = Value
			End Set
		End Property
	
		Public Property EXPORTDEFINITIONID() As System.Nullable(Of System.Guid)
			Get
				Return _EXPORTDEFINITIONID
			End Get
			Set
				_EXPORTDEFINITIONID = Value
			End Set
		End Property
	
		Public Property RECORDTYPENAME() As System.String
			Get
				Return _RECORDTYPENAME
			End Get
			Set
				_RECORDTYPENAME = Value
			End Set
		End Property
	
		Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
			Get
				Return _RECORDTYPEID
			End Get
			Set
				_RECORDTYPEID = Value
			End Set
		End Property
	
		Public Property SITEID() As System.Nullable(Of System.Guid)
			Get
				Return _SITEID
			End Get
			Set
				_SITEID = Value
			End Set
		End Property
	

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Every instance reports the shared ExportProcessEditForm spec ID.
				Return ExportProcessEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Copies fields by name; each property is assigned only when its lookup returns True, so
		''' fields missing from the item keep their current values.
		''' </summary>
		Friend Sub SetValues (ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim tempObject As [Object] = Nothing
			Dim fieldValue As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempString As String = Nothing
			Dim tempGuid As Guid
			Dim tempDateTime as DateTime?

				tempGuid = Guid.Empty
			' A Guid assigned to the Nullable property gives it a value, so a successful lookup
			' always leaves HasValue True.
			If dfi.TryGetValueForPropertyAssignment("ADHOCQUERYID", tempGuid) Then
			  Me.ADHOCQUERYID = tempGuid
			End If
			
				tempGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SMARTQUERYINSTANCEID", tempGuid) Then
			  Me.SMARTQUERYINSTANCEID = tempGuid
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
			  Me.NAME = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempString) Then
			  Me.DESCRIPTION = tempString
			End If
			
				tempGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SELECTIONID", tempGuid) Then
			  Me.SELECTIONID = tempGuid
			End If
			
				tempGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EXPORTDEFINITIONID", tempGuid) Then
			  Me.EXPORTDEFINITIONID = tempGuid
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPENAME", tempString) Then
			  Me.RECORDTYPENAME = tempString
			End If
			
				tempGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", tempGuid) Then
			  Me.RECORDTYPEID = tempGuid
			End If
			
				tempGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SITEID", tempGuid) Then
			  Me.SITEID = tempGuid
			End If
			
		End Sub
		
		''' <summary>
		''' Writes seven properties in the order SetValues reads them; RECORDTYPENAME and
		''' RECORDTYPEID are not added to the saved item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
		    Dim dfi As New XmlTypes.DataForms.DataFormItem()
		    Dim tempObject As [Object] = Nothing

			tempObject = ADHOCQUERYID
 			dfi.SetValueIfNotNull("ADHOCQUERYID", tempObject)
			
				tempObject = SMARTQUERYINSTANCEID
 			dfi.SetValueIfNotNull("SMARTQUERYINSTANCEID", tempObject)
			
				tempObject = NAME
 			dfi.SetValueIfNotNull("NAME", tempObject)
			
				tempObject = DESCRIPTION
 			dfi.SetValueIfNotNull("DESCRIPTION", tempObject)
			
				tempObject = SELECTIONID
 			dfi.SetValueIfNotNull("SELECTIONID", tempObject)
			
				tempObject = EXPORTDEFINITIONID
 			dfi.SetValueIfNotNull("EXPORTDEFINITIONID", tempObject)
			
				' An unset Nullable boxes to Nothing, the same as for the other ID fields above.
				tempObject = SITEID
 			dfi.SetValueIfNotNull("SITEID", tempObject)
			
		    Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			' Routes the platform's DataFormItem load through the same SetValues the constructors
			' use.
			Me.SetValues (dataFormItem)
		End Sub

	End Class
	
End Namespace
