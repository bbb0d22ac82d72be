' Fetches a single display name for a constituency record. ConstituencyNameViewForm's shared
' LoadData checks the id, builds a request bound to the fixed spec id, and returns the reply as
' ConstituencyNameViewFormData. Its only property, DISPLAYNAME, is set in SetValues when the
' returned item contains that field.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace ViewForms.ConstituencySystemName
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class ConstituencyNameViewForm
		Private Sub New()
		End Sub
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("a144f8f0-8dcf-4f35-823f-d87810d838da")
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		''' <summary>
		''' The id is validated before the request exists, then copied into RecordID and sent
		''' through the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituencyNameViewFormData
			DataFormServices.ValidateRecordId(recordId)

			Dim req As ServiceProxy.DataFormLoadRequest = ConstituencyNameViewForm.CreateRequest(provider)
			req.RecordID = recordId
			Return ConstituencyNameViewForm.LoadData(provider, req)
		End Function
		''' <summary>
		''' Lets callers send a request they built and adjusted themselves through CreateRequest.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituencyNameViewFormData
			Return DataFormServices.GetFormData(Of ConstituencyNameViewFormData)(provider, request)
		End Function
	End Class

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 Public NotInheritable Class ConstituencyNameViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		Private _DISPLAYNAME As String
		Public Property DISPLAYNAME() As String
			Get
				Return _DISPLAYNAME
			End Get
			Set(ByVal value As String)
				_DISPLAYNAME = value
			End Set
		End Property

		Public Sub New()
		End Sub
		''' <summary>
		''' A null reply or one without a DataFormItem yields an object whose DISPLAYNAME is
		''' Nothing.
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
		''' Ties this data object to the loader's spec id.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituencyNameViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim val As Object = Nothing
			Dim dfFv As DataFormFieldValue = Nothing
			Dim tmp As String = Nothing

			'DISPLAYNAME
			Dim tmpDISPLAYNAME As String = Nothing
			' If the item has no DISPLAYNAME field, the property keeps its prior value, which is
			' Nothing for a new instance.
			If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", tmpDISPLAYNAME) Then
				Me.DISPLAYNAME = tmpDISPLAYNAME
			End If
		End Sub
		Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
