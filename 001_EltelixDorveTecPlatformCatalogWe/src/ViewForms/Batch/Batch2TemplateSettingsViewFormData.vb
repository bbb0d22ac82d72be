' Holds the loaded values of one batch template settings view form as nullable properties and
' fills them from a DataFormItem. Building it from a DataFormLoadReply or from raw form-item XML
' leads into SetValues. SetValues looks up each field by its upper-case name and assigns it only
' when the lookup succeeds. A field the item lacks leaves its property at Nothing, so callers can
' tell a missing value from False, an empty Guid or an empty string. DataFormInstanceID ties the
' data back to its form definition through Batch2TemplateSettingsViewForm.SpecId.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Batch
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Batch
#Region "Batch2TemplateSettingsViewFormData"
	''' <summary>
	''' Sealed data holder with one private backing field per form field; every property is a plain
	''' get/set over its field.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class Batch2TemplateSettingsViewFormData
		Inherits ViewFormData
		
		''' <summary>
		''' String fields start as Nothing and stay so unless SetValues finds a matching value.
		''' </summary>
		Private _BATCHTYPESPECXML As String
		''' <summary>
		''' Nullable so an absent TEMPLATEDATAFORMINSTANCEID stays Nothing instead of becoming an
		''' empty Guid.
		''' </summary>
		Private _TEMPLATEDATAFORMINSTANCEID As Nullable(Of Guid)
		Private _SELECTEDFIELDS As String
		''' <summary>
		''' Nullable Boolean fields keep three states: Nothing when the item has no such field,
		''' otherwise True or False.
		''' </summary>
		Private _DISPLAYTOTALAMOUNT As Nullable(Of Boolean)
		Private _HASSTANDARDNUMBERINGSCHEME As Nullable(Of Boolean)
		Private _AUTOSAVEONROWCHANGE As Nullable(Of Boolean)
		
		''' <summary>
		''' The BATCHTYPESPECXML property.
		''' </summary>
		Public Property BATCHTYPESPECXML() As String
			Get 
				Return _BATCHTYPESPECXML
			End Get
			Set(value As string)
				_BATCHTYPESPECXML = value
			End Set
		End Property
		
		''' <summary>
		''' The TEMPLATEDATAFORMINSTANCEID property.
		''' </summary>
		Public Property TEMPLATEDATAFORMINSTANCEID() As Nullable(Of Guid)
			Get 
				Return _TEMPLATEDATAFORMINSTANCEID
			End Get
			Set(value As Nullable(Of Guid))
				_TEMPLATEDATAFORMINSTANCEID = value
			End Set
		End Property
		
		''' <summary>
		''' The SELECTEDFIELDS property.
		''' </summary>
		Public Property SELECTEDFIELDS() As String
			Get 
				Return _SELECTEDFIELDS
			End Get
			Set(value As string)
				_SELECTEDFIELDS = value
			End Set
		End Property
		
		''' <summary>
		''' The DISPLAYTOTALAMOUNT property.
		''' </summary>
		Public Property DISPLAYTOTALAMOUNT() As Nullable(Of Boolean)
			Get 
				Return _DISPLAYTOTALAMOUNT
			End Get
			Set(value As Nullable(Of Boolean))
				_DISPLAYTOTALAMOUNT = value
			End Set
		End Property
		
		''' <summary>
		''' The HASSTANDARDNUMBERINGSCHEME property.
		''' </summary>
		Public Property HASSTANDARDNUMBERINGSCHEME() As Nullable(Of Boolean)
			Get 
				Return _HASSTANDARDNUMBERINGSCHEME
			End Get
			Set(value As Nullable(Of Boolean))
				_HASSTANDARDNUMBERINGSCHEME = value
			End Set
		End Property
		
		''' <summary>
		''' The AUTOSAVEONROWCHANGE property.
		''' </summary>
		Public Property AUTOSAVEONROWCHANGE() As Nullable(Of Boolean)
			Get 
				Return _AUTOSAVEONROWCHANGE
			End Get
			Set(value As Nullable(Of Boolean))
				_AUTOSAVEONROWCHANGE = value
			End Set
		End Property
		
		''' <summary> 
		''' Constructors 
		''' </summary> 
		Public Sub New()
		End Sub

		''' <summary>
		''' A null reply, or a reply with no DataFormItem, yields an instance whose properties are
		''' all Nothing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
			If ( reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing ) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Passes the XML text to the string overload of SetValuesFromDataFormItem inherited from
		''' ViewFormData.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' The DataFormInstanceID for this view.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Returns the spec ID of the matching form class, so data and form share one
				' identifier.
				Return Batch2TemplateSettingsViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Each field follows the same pattern: reset the reusable local, try the lookup by field
		''' name, and copy into the property only on success.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			#Region "Local Variables"
			#Region "Boolean"
			Dim l_bool As Boolean
			#End Region
			Dim l_object As Object = Nothing
			Dim l_field As DataFormFieldValue = Nothing
			#Region "String"
			Dim l_string As String
			#End Region
			#Region "Guid"
			Dim l_guid As Guid
			#End Region
			#End Region
			l_field = Nothing
			l_string = Nothing
			'///////////////BATCHTYPESPECXML///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("BATCHTYPESPECXML", l_string)) Then
				Me.BATCHTYPESPECXML = l_string
			End If

			' Resets the Guid local to its default before the lookup, as each typed local is reset
			' before each use.
			l_guid = Guid.Empty
			'///////////////TEMPLATEDATAFORMINSTANCEID///////////////
			If (dfi.TryGetValueForPropertyAssignment("TEMPLATEDATAFORMINSTANCEID", l_guid)) Then
				Me.TEMPLATEDATAFORMINSTANCEID = l_guid
			End If

			'///////////////SELECTEDFIELDS///////////////
			l_string = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SELECTEDFIELDS", l_string)) Then
				Me.SELECTEDFIELDS = l_string
			End If

			l_bool = False
			'///////////////DISPLAYTOTALAMOUNT///////////////
			If (dfi.TryGetValueForPropertyAssignment("DISPLAYTOTALAMOUNT", l_bool)) Then
				' Example: if DISPLAYTOTALAMOUNT is absent, the lookup returns False and the
				' property stays Nothing rather than becoming False.
				Me.DISPLAYTOTALAMOUNT = l_bool
			End If

			l_bool = False
			'///////////////HASSTANDARDNUMBERINGSCHEME///////////////
			If (dfi.TryGetValueForPropertyAssignment("HASSTANDARDNUMBERINGSCHEME", l_bool)) Then
				Me.HASSTANDARDNUMBERINGSCHEME = l_bool
			End If

			l_bool = False
			'///////////////AUTOSAVEONROWCHANGE///////////////
			If (dfi.TryGetValueForPropertyAssignment("AUTOSAVEONROWCHANGE", l_bool)) Then
				Me.AUTOSAVEONROWCHANGE = l_bool
			End If

		End Sub
		
		''' <summary>
		''' The override routes through SetValues, which holds the field-by-field mapping.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class
#End Region
	
End Namespace
