' Loads a constituent id and name for an application user record from a data form service. The
' shared LoadData methods validate the record id, build a request for the fixed spec id, and fetch
' the reply as an AppUserConstituentViewFormData. That object's SetValues copies CONSTITUENTID and
' CONSTITUENTNAME from the returned item, and either property stays Nothing when the item lacks
' that field.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace ViewForms.ApplicationUser
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AppUserConstituentViewForm
		Private Sub New()
		End Sub
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("c7a0638f-48c8-46a5-99ca-xxxxxxxxxxx1")
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' The request carries only the spec id; RecordID must be set before it is sent.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		''' <summary>
		''' Checks the id before building the request, then fills RecordID and defers to the request
		''' overload, so both entry points share one fetch.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AppUserConstituentViewFormData
			DataFormServices.ValidateRecordId(recordId)

			Dim req As ServiceProxy.DataFormLoadRequest = AppUserConstituentViewForm.CreateRequest(provider)
			req.RecordID = recordId
			Return AppUserConstituentViewForm.LoadData(provider, req)
		End Function
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AppUserConstituentViewFormData
			Return DataFormServices.GetFormData(Of AppUserConstituentViewFormData)(provider, request)
		End Function
	End Class

	''' <summary>
	''' CONSTITUENTID is nullable, so a missing id reads as Nothing rather than Guid.Empty.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AppUserConstituentViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		Private _CONSTITUENTID As System.Guid?
		Public Property CONSTITUENTID() As System.Guid?
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal value As System.Guid?)
				_CONSTITUENTID = value
			End Set
		End Property
		Private _CONSTITUENTNAME As String
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property

		Public Sub New()
		End Sub
		''' <summary>
		''' A null reply or a missing DataFormItem leaves both properties Nothing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return AppUserConstituentViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim dfFv As DataFormFieldValue = Nothing
			Dim tmp As String = Nothing

			'CONSTITUENTID
			Dim tmpGuidCONSTITUENTID As System.Guid = Guid.Empty
			' The temporary starts at Guid.Empty but is copied only when the lookup succeeds. A
			' missing field therefore leaves CONSTITUENTID as Nothing instead of storing
			' Guid.Empty.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tmpGuidCONSTITUENTID) Then
				Me.CONSTITUENTID = tmpGuidCONSTITUENTID
			End If
			'CONSTITUENTNAME
			Dim tmpCONSTITUENTNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tmpCONSTITUENTNAME) Then
				Me.CONSTITUENTNAME = tmpCONSTITUENTNAME
			End If
		End Sub
		''' <summary>
		''' Sends the base class's DataFormItem overload to SetValues, so this field mapping is the
		''' one used.
		''' </summary>
		Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
