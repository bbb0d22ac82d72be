' Defines two top-level view forms that load without a record ID, plus a data class for the ad hoc
' query source form that holds two arrays of source view rows. LoadData(provider) builds a request
' stamped with the form's spec ID and passes it to DataFormServices with the data class as the
' type argument. The data class's SetValues reads two collection fields, wraps each DataFormItem
' found in them in a nested row class, and stores the rows as arrays. Each row class reads four
' scalar fields and can write them back into a new DataFormItem through BuildDataFormItemForSave.
' The batch page form follows the same request path.
Option Explicit On
Option Strict Off
Option Infer Off

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.Collections.Generic

Namespace ViewForms.TopLevel
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class AdHocQuerySourceViewForm
		
		''' <summary>
		''' Private so no instance can be created; the class has only shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Read by CreateRequest and by AdHocQuerySourceViewFormData.DataFormInstanceID, so the
		''' request and the data class name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("c77897c8-4b10-41cd-97ab-5c0ae1f9040f")
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Builds a request for this form with the correct SpecID
		''' </summary>
		Public Shared Overloads Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
				
		''' <summary>
		''' Loads the form and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider) As AdHocQuerySourceViewFormData
			' No RecordID is set, so the request carries only the spec ID, unlike the record-based
			' forms.
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Loads the form for the given DataFormLoadRequest and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AdHocQuerySourceViewFormData
			Return DataFormServices.GetFormData(Of AdHocQuerySourceViewFormData)(provider, request)
		End Function
	End Class
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class AdHocQuerySourceViewFormData
		Inherits ViewFormData
		
		''' <summary>
		''' Stays Nothing when the field is absent, null or DBNull, or has no Items. A present but
		''' empty collection gives a zero-length array instead.
		''' </summary>
		Public SOURCEVIEWS_COMMON() As SOURCEVIEWS_COMMON_DATAITEM
		
		''' <summary>
		''' Filled the same way as SOURCEVIEWS_COMMON, but from the SOURCEVIEWS field and with
		''' SOURCEVIEWS_DATAITEM rows.
		''' </summary>
		Public SOURCEVIEWS() As SOURCEVIEWS_DATAITEM
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New
			If ((reply IsNot Nothing)  _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				' Both arrays stay Nothing when there is no reply or no DataFormItem.
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			' Resolves to the base overload that takes an XML string, not the DataFormItem
			' override below.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return AdHocQuerySourceViewForm.SpecId
			End Get
		End Property
		
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim obj As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			obj = Nothing
			field = Nothing
			' Each nested check guards the next step. A missing key, a null field, a null or
			' DBNull value, or Items being Nothing all skip the assignment and leave
			' SOURCEVIEWS_COMMON as it was.
			If dfi.TryGetValue("SOURCEVIEWS_COMMON", field) Then
				If (field IsNot Nothing) Then
					obj = field.Value
					If ((obj IsNot Nothing)  _
								AndAlso (obj IsNot DBNull.Value)) Then
						' obj is typed Object and Option Strict is Off, so Items is looked up at
						' run time on whatever the field value is; a value without such a member
						' throws here.
						obj = obj.Items
						If (obj IsNot Nothing) Then
							Dim list As List(Of SOURCEVIEWS_COMMON_DATAITEM) = New List(Of SOURCEVIEWS_COMMON_DATAITEM)()
							' Each element is converted to DataFormItem as the loop takes it, and
							' an element of any other type throws InvalidCastException. Order is
							' kept, so a collection of three items yields a three-element array
							' with the rows in the same order.
							For Each item As DataFormItem In CType(obj,System.Collections.IEnumerable)
								Dim childItem As SOURCEVIEWS_COMMON_DATAITEM = New SOURCEVIEWS_COMMON_DATAITEM()
								childItem.SetValues(item)
								list.Add(childItem)
							Next
							obj = list.ToArray()
							' When this is reached, the new array replaces any earlier one, so a
							' later SetValues call discards the old rows rather than merging with
							' them.
							Me.SOURCEVIEWS_COMMON = CType(obj,SOURCEVIEWS_COMMON_DATAITEM())
						End If
					End If
				End If
			End If
		
			' The same steps repeat for SOURCEVIEWS. The two collections are read independently,
			' so one can be filled while the other stays Nothing.
			obj = Nothing
			field = Nothing
			If dfi.TryGetValue("SOURCEVIEWS", field) Then
				If (field IsNot Nothing) Then
					obj = field.Value
					If ((obj IsNot Nothing)  _
								AndAlso (obj IsNot DBNull.Value)) Then
						obj = obj.Items
						If (obj IsNot Nothing) Then
							Dim list As List(Of SOURCEVIEWS_DATAITEM) = New List(Of SOURCEVIEWS_DATAITEM)()
							For Each item As DataFormItem In CType(obj,System.Collections.IEnumerable)
								Dim childItem As SOURCEVIEWS_DATAITEM = New SOURCEVIEWS_DATAITEM()
								childItem.SetValues(item)
								list.Add(childItem)
							Next
							obj = list.ToArray()
							Me.SOURCEVIEWS = CType(obj,SOURCEVIEWS_DATAITEM())
						End If
					End If
				End If
			End If
		
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		''' <summary>
		''' Row type for SOURCEVIEWS_COMMON. It has the same four fields as SOURCEVIEWS_DATAITEM but
		''' is a separate class, so the two arrays are not assignable to each other.
		''' </summary>
		Public NotInheritable Class SOURCEVIEWS_COMMON_DATAITEM
			
			Private _ID As System.Nullable(Of System.Guid)
			
			Private _NAME As String
			
			Private _GROUPTYPE As String
			
			Private _DESCRIPTION As String
			
			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return _ID
				End Get
				Set
					_ID = value
				End Set
			End Property
			
			Public Property NAME() As String
				Get
					Return _NAME
				End Get
				Set
					_NAME = value
				End Set
			End Property
			
			Public Property GROUPTYPE() As String
				Get
					Return _GROUPTYPE
				End Get
				Set
					_GROUPTYPE = value
				End Set
			End Property
			
			Public Property DESCRIPTION() As String
				Get
					Return _DESCRIPTION
				End Get
				Set
					_DESCRIPTION = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim obj As Object = Nothing
				Dim field As DataFormFieldValue = Nothing
				' A missing ID key leaves ID Nothing; Guid.Empty here reaches the property only if
				' the lookup succeeds.
				Dim p_ID As System.Guid = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", p_ID) Then
					Me.ID = p_ID
				End If
				
				Dim str_NAME As String = Nothing
				str_NAME = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", str_NAME) Then
					Me.NAME = str_NAME
				End If
				
				Dim str_GROUPTYPE As String = Nothing
				str_GROUPTYPE = Nothing
				If dfi.TryGetValueForPropertyAssignment("GROUPTYPE", str_GROUPTYPE) Then
					Me.GROUPTYPE = str_GROUPTYPE
				End If
				
				Dim str_DESCRIPTION As String = Nothing
				str_DESCRIPTION = Nothing
				If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str_DESCRIPTION) Then
					Me.DESCRIPTION = str_DESCRIPTION
				End If
				
			End Sub
			
			''' <summary>
			''' Writes the four properties under the same keys that SetValues reads, so a row that
			''' is read and then rebuilt uses matching field names.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim item As DataFormItem = New DataFormItem()
				Dim obj As Object = Nothing
				' Assigning a Nullable(Of Guid) to Object boxes it: without a value it becomes
				' Nothing, and with one it becomes a boxed Guid, which is what SetValueIfNotNull
				' receives.
				obj = Me.ID
				item.SetValueIfNotNull("ID", obj)
				obj = Me.NAME
				item.SetValueIfNotNull("NAME", obj)
				obj = Me.GROUPTYPE
				item.SetValueIfNotNull("GROUPTYPE", obj)
				obj = Me.DESCRIPTION
				item.SetValueIfNotNull("DESCRIPTION", obj)
				Return item
			End Function
		End Class
		
		''' <summary>
		''' Row type for SOURCEVIEWS; the parent's SetValues builds one from each item in that
		''' field.
		''' </summary>
		Public NotInheritable Class SOURCEVIEWS_DATAITEM
			
			Private _ID As System.Nullable(Of System.Guid)
			
			Private _NAME As String
			
			Private _GROUPTYPE As String
			
			Private _DESCRIPTION As String
			
			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return _ID
				End Get
				Set
					_ID = value
				End Set
			End Property
			
			Public Property NAME() As String
				Get
					Return _NAME
				End Get
				Set
					_NAME = value
				End Set
			End Property
			
			Public Property GROUPTYPE() As String
				Get
					Return _GROUPTYPE
				End Get
				Set
					_GROUPTYPE = value
				End Set
			End Property
			
			Public Property DESCRIPTION() As String
				Get
					Return _DESCRIPTION
				End Get
				Set
					_DESCRIPTION = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim obj As Object = Nothing
				Dim field As DataFormFieldValue = Nothing
				Dim p_ID As System.Guid = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", p_ID) Then
					Me.ID = p_ID
				End If
				
				Dim str_NAME As String = Nothing
				str_NAME = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", str_NAME) Then
					Me.NAME = str_NAME
				End If
				
				Dim str_GROUPTYPE As String = Nothing
				str_GROUPTYPE = Nothing
				If dfi.TryGetValueForPropertyAssignment("GROUPTYPE", str_GROUPTYPE) Then
					Me.GROUPTYPE = str_GROUPTYPE
				End If
				
				Dim str_DESCRIPTION As String = Nothing
				str_DESCRIPTION = Nothing
				If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str_DESCRIPTION) Then
					Me.DESCRIPTION = str_DESCRIPTION
				End If
				
			End Sub
			
			''' <summary>
			''' Mirrors SetValues: the keys written here match the keys read there.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim item As DataFormItem = New DataFormItem()
				Dim obj As Object = Nothing
				' As in the common row class, an ID with no value is boxed as Nothing before it
				' goes to SetValueIfNotNull.
				obj = Me.ID
				item.SetValueIfNotNull("ID", obj)
				obj = Me.NAME
				item.SetValueIfNotNull("NAME", obj)
				obj = Me.GROUPTYPE
				item.SetValueIfNotNull("GROUPTYPE", obj)
				obj = Me.DESCRIPTION
				item.SetValueIfNotNull("DESCRIPTION", obj)
				Return item
			End Function
		End Class
	End Class
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class BatchPageViewForm
		
		''' <summary>
		''' Private so no instance can be created; the class is used only through its shared
		''' members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("78997adb-6ba1-4cd7-a09d-f70a3f9db2e1")
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Builds a request for this form with the correct SpecID
		''' </summary>
		Public Shared Overloads Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
				
		''' <summary>
		''' Loads the form and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BatchPageViewFormData
			' As with the ad hoc source form, no RecordID is set, and the request identifies the
			' form only by its spec ID.
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Loads the form for the given DataFormLoadRequest and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BatchPageViewFormData
			' BatchPageViewFormData is passed as the type argument and is also the declared return
			' type.
			Return DataFormServices.GetFormData(Of BatchPageViewFormData)(provider, request)
		End Function
	End Class
	
End Namespace
