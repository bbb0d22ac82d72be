' Loads one record of a form through the web service and exposes its six field values as typed
' nullable properties. The static accessor builds a DataFormLoadRequest tagged with its spec id,
' validates and sets the record id, and passes the request to GetFormData(Of
' AdHocQueryPageExpressionFormData). The data class can be filled from a load reply, from item XML
' through the base class, or from a DataFormItem through SetValuesFromDataFormItem. The reply and
' DataFormItem routes funnel into SetValues. DataFormInstanceID returns the accessor's SpecId,
' which ties each data object back to the form that produced it.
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
	Public NotInheritable Class AdHocQueryPageExpressionForm
		''' <summary>
		''' The shared form id used in two places: CreateRequest sends it, and the data class
		''' reports it as DataFormInstanceID.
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
			Return CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads an instance of this type.
		''' </summary>
		''' <param name="provider">DorveTecWebServiceProvider instance.</param>
		''' <param name="recordId">String value.</param>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AdHocQueryPageExpressionFormData
			' The record id is checked before any request object is created or sent to the
			' service.
			ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			' Both overloads end in the request-based LoadData, so GetFormData is the single point
			' where the service is called.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads an instance of this type.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As AdHocQueryPageExpressionFormData
			Return GetFormData(Of AdHocQueryPageExpressionFormData)(provider, request)
		End Function
	End Class

#End Region

#Region "Object Class"

	''' <summary>
	''' Represents an object containing a Form's values.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AdHocQueryPageExpressionFormData
		Inherits ViewFormData
		''' <summary>
		''' Every field is nullable, so a value the loaded item did not carry stays Nothing instead
		''' of taking a default such as False.
		''' </summary>
		Private _NAME As String
		Private _RECORDTYPEID As Guid?
		Private _ISBROWSABLE As Boolean?
		Private _PRIMARYKEYFIELD As String
		Private _OWNERID As Guid?
		Private _USERCANEDIT As Boolean?

		Public Property NAME As String
			Get
				Return _NAME
			End Get
			Set(ByVal value As String)
				_NAME = value
			End Set
		End Property
		Public Property RECORDTYPEID As Guid?
			Get
				Return _RECORDTYPEID
			End Get
			Set(ByVal value As Guid?)
				_RECORDTYPEID = value
			End Set
		End Property
		Public Property ISBROWSABLE As Boolean?
			Get
				Return _ISBROWSABLE
			End Get
			Set(ByVal value As Boolean?)
				_ISBROWSABLE = value
			End Set
		End Property
		Public Property PRIMARYKEYFIELD As String
			Get
				Return _PRIMARYKEYFIELD
			End Get
			Set(ByVal value As String)
				_PRIMARYKEYFIELD = value
			End Set
		End Property
		Public Property OWNERID As Guid?
			Get
				Return _OWNERID
			End Get
			Set(ByVal value As Guid?)
				_OWNERID = value
			End Set
		End Property
		Public Property USERCANEDIT As Boolean?
			Get
				Return _USERCANEDIT
			End Get
			Set(ByVal value As Boolean?)
				_USERCANEDIT = value
			End Set
		End Property

		Public Sub New()
		End Sub

		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			' A missing reply or item leaves all properties Nothing rather than throwing, so
			' callers cannot tell a failed load from an empty one here.
			If ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then
				Return
			End If
			SetValues(reply.DataFormItem)
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			' Parsing the XML string is left to the base class's string overload.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				' Reads the accessor's shared SpecId, so this data class and its accessor always
				' agree on the form id.
				Return AdHocQueryPageExpressionForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim fldVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim v = DirectCast(Nothing, Object)
			Dim gv As Guid
			Dim bv As Boolean
			Dim sv = DirectCast(Nothing, String)
			sv = Nothing
			' A property is assigned only when the lookup returns True. Because
			' SetValuesFromDataFormItem can call this method again on a filled object, a field
			' missing from the new item keeps its earlier value.
			If dfi.TryGetValueForPropertyAssignment("NAME", sv) Then
				NAME = sv
			End If
			' The scratch values gv and bv are reset before each lookup in the same way as sv.
			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", gv) Then
				RECORDTYPEID = gv
			End If
			bv = False
			' A found False is stored as False, while an absent field leaves ISBROWSABLE as
			' Nothing. The nullable type keeps "no" apart from "unknown".
			If dfi.TryGetValueForPropertyAssignment("ISBROWSABLE", bv) Then
				ISBROWSABLE = bv
			End If
			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYKEYFIELD", sv) Then
				PRIMARYKEYFIELD = sv
			End If
			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("OWNERID", gv) Then
				OWNERID = gv
			End If
			bv = False
			If dfi.TryGetValueForPropertyAssignment("USERCANEDIT", bv) Then
				USERCANEDIT = bv
			End If
			Dim ts = DirectCast(Nothing, DateTime?)
		End Sub

		''' <summary>
		''' Routes DataFormItem loads made through the base type into this class's SetValues
		''' mapping.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class

#End Region
End Namespace
