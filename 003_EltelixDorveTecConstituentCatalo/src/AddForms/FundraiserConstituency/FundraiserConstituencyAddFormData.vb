Option Strict On
Option Explicit On
Option Infer Off

Namespace AddForms.FundraiserConstituency
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class FundraiserConstituencyAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Data Elements"
		Private _DATEFROM As System.Nullable(Of System.DateTime)
		Private _DATETO As System.Nullable(Of System.DateTime)
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Initializes a new instance of the <see cref="FundraiserConstituencyAddFormData"/> class.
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
		Public Property DATEFROM() As System.Nullable(Of System.DateTime)
			Get
				Return _DATEFROM
			End Get
			Set
				_DATEFROM = Value
			End Set
		End Property
		Public Property DATETO() As System.Nullable(Of System.DateTime)
			Get
				Return _DATETO
			End Get
			Set
				_DATETO = Value
			End Set
		End Property
		#End Region
		
		#Region "Methods"
		
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return FundraiserConstituencyAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' A Nothing item is ignored. A date missing from dfi keeps its current value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then
				Return
			End If
			
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim value As Object = Nothing
			' ldttm is shared by both dates and is not cleared between lookups. Each date is
			' assigned only when its own lookup succeeds.
			Dim ldttm As System.Nullable(Of System.DateTime)
			
			value = Nothing
			dfv = Nothing
			' The target is Nullable, so the property gets exactly what the lookup leaves in
			' ldttm.
			If (dfi.TryGetValueForPropertyAssignment("DATEFROM", ldttm)) Then
				Me.DATEFROM = ldttm
			End If
			If (dfi.TryGetValueForPropertyAssignment("DATETO", ldttm)) Then
				Me.DATETO = ldttm
			End If
		End Sub
		
		''' <summary>
		''' Both dates are sent as set. This class does not compare DATEFROM with DATETO.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim setValue As Object = Nothing
			setValue = Me.DATEFROM
			dfi.SetValueIfNotNull("DATEFROM", setValue)
			setValue = Me.DATETO
			dfi.SetValueIfNotNull("DATETO", setValue)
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
