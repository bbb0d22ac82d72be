' Loads one record of a form through the web service and exposes its fields: seven strings and one
' nullable Boolean. The accessor class turns a record id into a DataFormLoadRequest carrying its
' spec id, and GetFormData(Of AdHocQuerySummaryViewData) produces the result. The data class takes
' values from a DataFormLoadReply, from item XML handled by the base class, or from a DataFormItem
' through SetValuesFromDataFormItem. The reply and DataFormItem routes use one mapping routine,
' SetValues. DataFormInstanceID links each data object to the accessor's SpecId.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI.DataFormServices

Namespace ViewForms.AdHocQuery

#Region "Static Accessor Class"

	''' <summary>
	''' Represents a DataForm for a single record type.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AdHocQuerySummaryView
		''' <summary>
		''' This one shared value identifies the form both in outgoing requests and in
		''' DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		''' <summary>
		''' A private constructor prevents instances, so every member is used through the class
		''' name.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Gets the spec id for this type.
		''' </summary>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Constructs a DataFormLoadRequest instance for this type.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Reads the field directly. The SpecId property returns the same value.
			Return CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads an instance of this type.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		''' <param name="recordId">String value.</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AdHocQuerySummaryViewData
			' Validation runs before the request is created, so the service sees only ids that
			' ValidateRecordId let through.
			ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			' Delegates to the request overload. A caller that needs other request settings can
			' call CreateRequest, adjust the request and call that overload directly.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads an instance of this type.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As AdHocQuerySummaryViewData
			' The type argument selects which data class GetFormData returns.
			Return GetFormData(Of AdHocQuerySummaryViewData)(provider, request)
		End Function
	End Class

#End Region

#Region "Object Class"

	''' <summary>
	''' Represents an object containing a Form's values.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AdHocQuerySummaryViewData
		Inherits ViewFormData
		''' <summary>
		''' The string fields start as Nothing and stay Nothing when the loaded item lacks the
		''' matching field.
		''' </summary>
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _RECORDTYPE As String
		Private _CATEGORY As String
		Private _SOURCEVIEW As String
		Private _OWNER As String
		''' <summary>
		''' This is the only non-string field. Boolean? keeps a loaded False apart from a field that
		''' was never supplied.
		''' </summary>
		Private _OTHERSCANMODIFY As Boolean?
		Private _SITE As String

		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property
		Public Property DESCRIPTION As String
			Get
				Return _DESCRIPTION
			End Get
			Set(ByVal value As String)
				_DESCRIPTION = value
			End Set
		End Property
		Public Property RECORDTYPE As String
			Get
				Return _RECORDTYPE
			End Get
			Set(ByVal value As String)
				_RECORDTYPE = value
			End Set
		End Property
		Public Property CATEGORY As String
			Get
				Return _CATEGORY
			End Get
			Set(ByVal value As String)
				_CATEGORY = value
			End Set
		End Property
		Public Property SOURCEVIEW As String
			Get
				Return _SOURCEVIEW
			End Get
			Set(ByVal value As String)
				_SOURCEVIEW = value
			End Set
		End Property
		Public Property OWNER As String
			Get
				Return _OWNER
			End Get
			Set(ByVal value As String)
				_OWNER = value
			End Set
		End Property
		Public Property OTHERSCANMODIFY As Boolean?
			Get
				Return _OTHERSCANMODIFY
			End Get
			Set(ByVal value As Boolean?)
				_OTHERSCANMODIFY = value
			End Set
		End Property
		Public Property SITE As String
			Get
				Return _SITE
			End Get
			Set(ByVal value As String)
				_SITE = value
			End Set
		End Property

		Public Sub New()
		End Sub

		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			' When the reply or its DataFormItem is Nothing, construction ends with every property
			' left Nothing, and no exception is raised.
			If ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then
				Return
			End If
			SetValues(reply.DataFormItem)
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			' The XML string is handed to the base class's string overload, which does the parsing
			' for this data class.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Returns the accessor's SpecId, so the id is kept in one place for both classes.
				Return AdHocQuerySummaryView.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim fldVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim v = DirectCast(Nothing, Object)
			Dim bv As Boolean
			Dim sv = DirectCast(Nothing, String)
			sv = Nothing
			' TryGetValueForPropertyAssignment writes through its ByRef argument, and the property
			' is assigned only when the call returns True. A field that is missing therefore keeps
			' whatever value the property already held.
			If dfi.TryGetValueForPropertyAssignment("NAME", sv) Then
				NAME = sv
			End If
			' Resetting sv before each lookup means a string left over from the previous field is
			' never reused.
			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", sv) Then
				DESCRIPTION = sv
			End If
			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", sv) Then
				RECORDTYPE = sv
			End If
			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("CATEGORY", sv) Then
				CATEGORY = sv
			End If
			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("SOURCEVIEW", sv) Then
				SOURCEVIEW = sv
			End If
			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("OWNER", sv) Then
				OWNER = sv
			End If
			bv = False
			' The result of this lookup is copied as found. For example, a stored False sets
			' OTHERSCANMODIFY to False with HasValue True, while an absent field leaves it
			' unchanged.
			If dfi.TryGetValueForPropertyAssignment("OTHERSCANMODIFY", bv) Then
				OTHERSCANMODIFY = bv
			End If
			sv = Nothing
			' SITE is read last. The order of lookups does not matter, because each lookup touches
			' only its own key and property.
			If dfi.TryGetValueForPropertyAssignment("SITE", sv) Then
				SITE = sv
			End If
			Dim ts = DirectCast(Nothing, DateTime?)
		End Sub

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Gives base-class callers the same field mapping that the reply constructor uses.
			SetValues(dataFormItem)
		End Sub

	End Class

#End Region
End Namespace
