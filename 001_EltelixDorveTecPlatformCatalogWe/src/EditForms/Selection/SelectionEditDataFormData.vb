' Holds the editable fields of a selection record and converts them to and from the platform's
' DataFormItem field bag. Each constructor fills the fields from a load reply, a parsed item or
' item XML, and SetValues reads each named field into its property. ToDataFormItem goes through
' BuildDataFormItemForSave to write the fields back under the same names. DataFormInstanceID ties
' every instance to the spec id published by SelectionEditDataForm.
#Region "Using directives"
Imports System
#End Region

Namespace EditForms.Selection
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SelectionEditDataFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _USEINQUERYDESIGNER As Global.System.Nullable(Of Boolean)
		Private _ACTIVE As Global.System.Nullable(Of Boolean)
		
		Public Sub New()
			' Passes Nothing as the record id, so an instance built here has no record and all
			' four fields unset.
			MyBase.New(Nothing)
		End Sub
		
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' The record id comes from the request, not the reply. Fields are filled only when the
			' reply carries a DataFormItem; otherwise they stay Nothing.
			MyBase.New(request.RecordID)
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (Not (dfi) Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			' Hands the raw XML to the base class overload. The override at the end of this class
			' takes an already parsed item and forwards it to SetValues.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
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
		
		Public Property USEINQUERYDESIGNER() As Global.System.Nullable(Of Boolean)
			Get
				Return _USEINQUERYDESIGNER
			End Get
			Set
				_USEINQUERYDESIGNER = value
			End Set
		End Property
		
		Public Property ACTIVE() As Global.System.Nullable(Of Boolean)
			Get
				Return _ACTIVE
			End Get
			Set
				_ACTIVE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SelectionEditDataForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Assigns a property only when the item yields a value for that field name, so a field
		''' missing from the item keeps whatever the property already held. Each temporary is reset
		''' before its read so that nothing from the previous field carries over.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim fv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim enumValue As System.Enum = Nothing
			Dim boolValue As Boolean = Nothing
			Dim guidValue As System.Guid = Nothing
			Dim dateValue As System.DateTime = Nothing
			
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
				Me.NAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
				Me.DESCRIPTION = strValue
			End If
			boolValue = False
			' A successful read always yields True or False, so USEINQUERYDESIGNER stays Nothing
			' only when the field is absent. The same holds for ACTIVE below.
			If dfi.TryGetValueForPropertyAssignment("USEINQUERYDESIGNER", boolValue) Then
				Me.USEINQUERYDESIGNER = boolValue
			End If
			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("ACTIVE", boolValue) Then
				Me.ACTIVE = boolValue
			End If
		End Sub
		
		''' <summary>
		''' These field names must match the ones read in SetValues for a save-then-load round trip.
		''' An unset Nullable boxes to Nothing in val, so it reaches SetValueIfNotNull as a null
		''' object.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing
			val = Me.NAME
			dfi.SetValueIfNotNull("NAME", val)
			val = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", val)
			val = Me.USEINQUERYDESIGNER
			dfi.SetValueIfNotNull("USEINQUERYDESIGNER", val)
			val = Me.ACTIVE
			dfi.SetValueIfNotNull("ACTIVE", val)
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
