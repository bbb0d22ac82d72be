Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec

Namespace ViewForms.RelationshipConfiguration

	''' <summary>
	''' Read-only values of the corporate relationship configuration view form. Every property
	''' starts as Nothing. After a load, Nothing means the field was absent from the returned item.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class RelationshipConfigurationCorporateViewDataFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		Private _PARENTORG As String
		Public Property PARENTORG() As String
			Get
				Return _PARENTORG
			End Get

			Set(ByVal value As String)
				_PARENTORG = value
			End Set
		End Property

		Private _SUBSIDIARYORG As String
		Public Property SUBSIDIARYORG() As String
			Get
				Return _SUBSIDIARYORG
			End Get

			Set(ByVal value As String)
				_SUBSIDIARYORG = value
			End Set
		End Property

		Private _PARENTOFPARENTORG As String
		Public Property PARENTOFPARENTORG() As String
			Get
				Return _PARENTOFPARENTORG
			End Get

			Set(ByVal value As String)
				_PARENTOFPARENTORG = value
			End Set
		End Property

		Private _PARENTOFPARENTSUBSIDIARYORG As String
		Public Property PARENTOFPARENTSUBSIDIARYORG() As String
			Get
				Return _PARENTOFPARENTSUBSIDIARYORG
			End Get

			Set(ByVal value As String)
				_PARENTOFPARENTSUBSIDIARYORG = value
			End Set
		End Property

		Private _TOPPARENTORG As String
		Public Property TOPPARENTORG() As String
			Get
				Return _TOPPARENTORG
			End Get

			Set(ByVal value As String)
				_TOPPARENTORG = value
			End Set
		End Property

		Private _TOPSUBSIDIARYORG As String
		Public Property TOPSUBSIDIARYORG() As String
			Get
				Return _TOPSUBSIDIARYORG
			End Get

			Set(ByVal value As String)
				_TOPSUBSIDIARYORG = value
			End Set
		End Property

		Private _CORPORATEPEERS As String
		Public Property CORPORATEPEERS() As String
			Get
				Return _CORPORATEPEERS
			End Get

			Set(ByVal value As String)
				_CORPORATEPEERS = value
			End Set
		End Property

		Private _EMPLOYEERELATIONSHIPS As String
		Public Property EMPLOYEERELATIONSHIPS() As String
			Get
				Return _EMPLOYEERELATIONSHIPS
			End Get

			Set(ByVal value As String)
				_EMPLOYEERELATIONSHIPS = value
			End Set
		End Property

		Private _SETENDDATE As String
		Public Property SETENDDATE() As String
			Get
				Return _SETENDDATE
			End Get

			Set(ByVal value As String)
				_SETENDDATE = value
			End Set
		End Property

		Private _INTERMEDIATECHECK As System.Nullable(Of Boolean)
		Public Property INTERMEDIATECHECK() As System.Nullable(Of Boolean)
			Get
				Return _INTERMEDIATECHECK
			End Get

			Set(ByVal value As System.Nullable(Of Boolean))
				_INTERMEDIATECHECK = value
			End Set
		End Property

		Private _TOPCHECK As System.Nullable(Of Boolean)
		Public Property TOPCHECK() As System.Nullable(Of Boolean)
			Get
				Return _TOPCHECK
			End Get

			Set(ByVal value As System.Nullable(Of Boolean))
				_TOPCHECK = value
			End Set
		End Property

		''' <summary>
		''' Creates a new instance of <see cref="RelationshipConfigurationCorporateViewDataFormData"/> with no values set, and Not bound to database values.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Creates a new <see cref="RelationshipConfigurationCorporateViewDataFormData"/> from data values returned by the WebAPI.  Values are automatically retrieved from the provided <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/>.
		''' </summary>
		''' <param name="reply">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/> used to load values To the new <see cref="RelationshipConfigurationCorporateViewDataFormData"/> instance.</param>
		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			' A missing reply, or a reply without a data form item, is not treated as an error.
			' The instance is returned with every property still Nothing.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new <see cref="RelationshipConfigurationCorporateViewDataFormData"/> from a data form item XML string.
		''' </summary>
		''' <param name="dataFormItemXml">The XML used to create the data form data.</param>
		''' <remarks>Use this constructor When you want to manually create an instance of this object, As opposed To loading through a data form operation.</remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Gets the ID of the view form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' This must be the same spec ID the load request was built with, because it ties
				' this data back to its form.
				Return RelationshipConfigurationCorporateViewDataForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Populates the view form data instance from the specified data form item.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim BooleanType As Boolean         'Result of try/parse and/or tryGetValue
			Dim DataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim StringType As String = Nothing
			Dim DateTimeType As System.Nullable(Of Date)         'Result of try/parse and/or tryGetValue
			Dim value As Object = Nothing

			' Every property is cleared before reading. A second load from another item therefore
			' never keeps a value from the first load, and only fields present in the new item get
			' set.
			Me.PARENTORG = Nothing
			Me.SUBSIDIARYORG = Nothing
			Me.PARENTOFPARENTORG = Nothing
			Me.PARENTOFPARENTSUBSIDIARYORG = Nothing
			Me.TOPPARENTORG = Nothing
			Me.TOPSUBSIDIARYORG = Nothing
			Me.CORPORATEPEERS = Nothing
			Me.EMPLOYEERELATIONSHIPS = Nothing
			Me.SETENDDATE = Nothing
			Me.INTERMEDIATECHECK = Nothing
			Me.TOPCHECK = Nothing

			' The holder is reset before each lookup, so the value passed in never carries over
			' from the previous field.
			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("PARENTORG", StringType) Then
				Me.PARENTORG = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("SUBSIDIARYORG", StringType) Then
				Me.SUBSIDIARYORG = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("PARENTOFPARENTORG", StringType) Then
				Me.PARENTOFPARENTORG = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("PARENTOFPARENTSUBSIDIARYORG", StringType) Then
				Me.PARENTOFPARENTSUBSIDIARYORG = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("TOPPARENTORG", StringType) Then
				Me.TOPPARENTORG = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("TOPSUBSIDIARYORG", StringType) Then
				Me.TOPSUBSIDIARYORG = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("CORPORATEPEERS", StringType) Then
				Me.CORPORATEPEERS = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMPLOYEERELATIONSHIPS", StringType) Then
				Me.EMPLOYEERELATIONSHIPS = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("SETENDDATE", StringType) Then
				Me.SETENDDATE = StringType
			End If

			' INTERMEDIATECHECK and TOPCHECK are nullable so that a field missing from the item
			' stays Nothing instead of reading as False. The False here is only the holder's
			' starting value, and it is assigned only when the lookup succeeds.
			BooleanType = False
			If dfi.TryGetValueForPropertyAssignment("INTERMEDIATECHECK", BooleanType) Then
				Me.INTERMEDIATECHECK = BooleanType
			End If

			BooleanType = False
			If dfi.TryGetValueForPropertyAssignment("TOPCHECK", BooleanType) Then
				Me.TOPCHECK = BooleanType
			End If

		End Sub

		''' <summary>
		''' Populates the view form data instance from the specified data form item xml.
		''' </summary>
		''' <param name="dataFormItem">The <see cref="Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem"/> used to populate the form data instance.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem)
			' The base class calls this entry point, and all loading goes through SetValues.
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace
