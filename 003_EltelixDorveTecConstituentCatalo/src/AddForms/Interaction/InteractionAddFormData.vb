Option Strict On
Option Explicit On
Option Infer Off

Namespace AddForms.Interaction
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class InteractionAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Data Elements"
		Private _INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
		Private _OBJECTIVE As String
		Private _FUNDRAISERID As System.Nullable(Of System.Guid)
		Private _EXPECTEDDATE As System.Nullable(Of System.DateTime)
		Private _ACTUALDATE As System.Nullable(Of System.DateTime)
		''' <summary>
		''' Not nullable, so it starts at 0. That matches no STATUSCODEVALUES member, and
		''' GetDescription returns String.Empty for it.
		''' </summary>
		Private _STATUSCODE As STATUSCODEVALUES
		Private _COMMENT As String
		
		''' <summary>
		''' List of values associated with the <see cref="STATUSCODE"/> property.
		''' </summary>
		''' <remarks></remarks>
		Public Enum STATUSCODEVALUES
			''' <summary>
			''' These numbers are what is read as a Byte and sent on save. Renumbering them changes
			''' what the form stores.
			''' </summary>
			Pending = 1
			Completed = 2
		End Enum
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Initializes a new instance of the <see cref="InteractionAddFormData"/> class.
		''' </summary>
		''' <remarks>
		''' This form-specific data object class is used to load an add form, and to pass the data
		''' filled to save the form on the server.
		''' </remarks>
		Public Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' (Internal) Initializes a new instance of the class using an API data reply In this case a Blank form
		''' </summary>
		''' <param name="reply">API data reply</param>
		''' <param name="request">API data load request</param>
		''' <remarks>Form-specific data object constructor used internally.  External developers should use
		''' Add form load methods in the add form static class to obtain a new object.</remarks>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New()
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the class using a data form item In this case, this is only used to convert the DataFormItem into a form-specific object
		''' </summary>
		''' <param name="dfi">DataFormItem object</param>
		''' <remarks>Form-specific data object constructor used internally.  External developers should use
		''' form load methods in form-flavored static class or the add form static class to obtain a new
		''' form-specific data object.</remarks>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			SetValues(dfi)
		End Sub
		''' <summary>
		''' Initializes a new instance of the class using a DataFormItem Xml string
		''' </summary>
		''' <param name="dataFormItemXml">DataFormItem Xml string</param>
		''' <remarks>Form-specific data object constructor used internally.  External developers should use
		''' form load methods in form-flavored static class or the add form static clas to obtain a new
		''' form-specific data object.</remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		Public Property INTERACTIONTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _INTERACTIONTYPECODEID
			End Get
			Set
				_INTERACTIONTYPECODEID = Value
			End Set
		End Property
		Public Property OBJECTIVE() As String
			Get
				Return _OBJECTIVE
			End Get
			Set
				_OBJECTIVE = Value
			End Set
		End Property
		Public Property FUNDRAISERID() As System.Nullable(Of System.Guid)
			Get
				Return _FUNDRAISERID
			End Get
			Set
				_FUNDRAISERID = Value
			End Set
		End Property
		Public Property EXPECTEDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _EXPECTEDDATE
			End Get
			Set
				_EXPECTEDDATE = Value
			End Set
		End Property
		Public Property ACTUALDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _ACTUALDATE
			End Get
			Set
				_ACTUALDATE = Value
			End Set
		End Property
		Public Property STATUSCODE() As STATUSCODEVALUES
			Get
				Return _STATUSCODE
			End Get
			Set
				_STATUSCODE = Value
			End Set
		End Property
		Public Property [COMMENT]() As String
			Get
				Return _COMMENT
			End Get
			Set
				_COMMENT = Value
			End Set
		End Property
		#End Region
		
		#Region "Methods"
		
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return InteractionAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' A Nothing item is ignored. A field missing from dfi keeps the current property value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then
				Return
			End If
			
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim value As Object = Nothing
			Dim lstr As String = Nothing
			' ldttm is shared by EXPECTEDDATE and ACTUALDATE and is not cleared between them. Each
			' is assigned only when its own lookup succeeds.
			Dim ldttm As System.Nullable(Of System.DateTime)
			
			value = Nothing
			dfv = Nothing
			lstr = Nothing
			' Read into a non-nullable Guid, so a found field always assigns a value, never
			' Nothing.
			Dim tempINTERACTIONTYPECODEID As System.Guid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", tempINTERACTIONTYPECODEID)) Then
				Me.INTERACTIONTYPECODEID = tempINTERACTIONTYPECODEID
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("OBJECTIVE", lstr)) Then
				Me.OBJECTIVE = lstr
			End If
			' As with INTERACTIONTYPECODEID, a found field always assigns a Guid value.
			Dim tempFUNDRAISERID As System.Guid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", tempFUNDRAISERID)) Then
				Me.FUNDRAISERID = tempFUNDRAISERID
			End If
			If (dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", ldttm)) Then
				Me.EXPECTEDDATE = ldttm
			End If
			If (dfi.TryGetValueForPropertyAssignment("ACTUALDATE", ldttm)) Then
				Me.ACTUALDATE = ldttm
			End If
			' Read as a Byte and cast with no range check, so a stored 3 becomes an undefined
			' STATUSCODEVALUES value.
			Dim tempSTATUSCODE As Byte = 0
			If (dfi.TryGetValueForPropertyAssignment("STATUSCODE", tempSTATUSCODE)) Then
				Me.STATUSCODE = CType(tempSTATUSCODE, STATUSCODEVALUES)
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COMMENT", lstr)) Then
				Me.COMMENT = lstr
			End If
		End Sub
		
		''' <summary>
		''' Builds a new DataFormItem on each call, with one field per property.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim setValue As Object = Nothing
			setValue = Me.INTERACTIONTYPECODEID
			dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", setValue)
			setValue = Me.OBJECTIVE
			dfi.SetValueIfNotNull("OBJECTIVE", setValue)
			setValue = Me.FUNDRAISERID
			dfi.SetValueIfNotNull("FUNDRAISERID", setValue)
			setValue = Me.EXPECTEDDATE
			dfi.SetValueIfNotNull("EXPECTEDDATE", setValue)
			setValue = Me.ACTUALDATE
			dfi.SetValueIfNotNull("ACTUALDATE", setValue)
			' STATUSCODE is a non-nullable enum, so it is always a value and is always handed to
			' SetValueIfNotNull, even when it is 0.
			setValue = Me.STATUSCODE
			dfi.SetValueIfNotNull("STATUSCODE", setValue)
			setValue = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", setValue)
			Return dfi
		End Function
		
		''' <summary>
		''' Sets the properties of this object to the values found in the data form item xml.
		''' </summary>
		''' <param name="dataFormItem"></param>
		''' <remarks>Any existing values will be reset to values found in the xml. However, if the xml is
		''' missing a field value for a given property, then the existing value remains unchanged (the
		''' property does not get reset).</remarks>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Routes to SetValues, so missing fields keep their current values.
			Me.SetValues(dataFormItem)
		End Sub
		#End Region
		
	End Class
	
End Namespace
