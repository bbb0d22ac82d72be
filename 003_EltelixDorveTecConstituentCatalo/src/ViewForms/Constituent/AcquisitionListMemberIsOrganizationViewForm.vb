' Loads whether a record is an organization from a data form service. The shared LoadData checks
' the record id, builds a request bound to the fixed spec id, and returns the reply as
' AcquisitionListMemberIsOrganizationViewFormData. That object sets its single nullable flag in
' SetValues from the ISORGANIZATION field of the returned item.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace ViewForms.Constituent
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AcquisitionListMemberIsOrganizationViewForm
		Private Sub New()
		End Sub
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("7016f5a4-e7d0-4f97-88bf-14ba96c9028c")
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		''' <summary>
		''' Validation comes first, so a bad id fails before any request is created; the filled
		''' request then goes to the overload below.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AcquisitionListMemberIsOrganizationViewFormData
			DataFormServices.ValidateRecordId(recordId)

			Dim req As ServiceProxy.DataFormLoadRequest = AcquisitionListMemberIsOrganizationViewForm.CreateRequest(provider)
			req.RecordID = recordId
			Return AcquisitionListMemberIsOrganizationViewForm.LoadData(provider, req)
		End Function
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AcquisitionListMemberIsOrganizationViewFormData
			Return DataFormServices.GetFormData(Of AcquisitionListMemberIsOrganizationViewFormData)(provider, request)
		End Function
	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class AcquisitionListMemberIsOrganizationViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		''' <summary>
		''' Three states: True, False, or Nothing when the reply did not include the field. Callers
		''' should check HasValue before reading Value.
		''' </summary>
		Private _ISORGANIZATION As Boolean?
		Public Property ISORGANIZATION() As Boolean?
			Get
				Return _ISORGANIZATION
			End Get
			Set(ByVal value As Boolean?)
				_ISORGANIZATION = value
			End Set
		End Property

		Public Sub New()
		End Sub
		''' <summary>
		''' A null reply or a missing DataFormItem leaves ISORGANIZATION as Nothing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Matches the loader's SpecId so this object identifies the same form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return AcquisitionListMemberIsOrganizationViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim dfFv As DataFormFieldValue = Nothing
			Dim tmpBool As Boolean = Nothing

			'ISORGANIZATION
			Dim isOrganizationTmp As Boolean = False
			' isOrganizationTmp starts as False but is copied only on success. A missing field
			' therefore leaves ISORGANIZATION as Nothing rather than False.
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", isOrganizationTmp) Then
				Me.ISORGANIZATION = isOrganizationTmp
			End If
		End Sub
		''' <summary>
		''' Makes filling from a DataFormItem go through SetValues.
		''' </summary>
		Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
