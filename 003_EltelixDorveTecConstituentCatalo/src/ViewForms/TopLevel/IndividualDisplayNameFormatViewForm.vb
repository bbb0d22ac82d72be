' Loads one view data form, fixed by a Guid, whose only value is the string DISPLAY.
' IndividualDisplayNameFormatViewForm turns a provider and that Guid into a load request, then
' DataFormServices.GetFormData returns an IndividualDisplayNameFormatViewFormData. The data class
' copies DISPLAY in SetValues, which is reached from the reply constructor or the DataFormItem
' override, and its DataFormInstanceID reports the same Guid.
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.TopLevel
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualDisplayNameFormatViewForm
		Private Shared ReadOnly _specId As Guid = New Guid("{92a99765-13ef-4f00-8e0b-71568e3ebb60}")
    
		''' <summary>
		''' Private because the class has only shared members.
		''' </summary>
		Private Sub New()    
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function 'CreateRequest

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As IndividualDisplayNameFormatViewFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' Builds the default request and hands it to the two-argument overload, which also
			' serves callers that adjust a request first.
			Return LoadData(provider, request)
		End Function 'LoadData

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As IndividualDisplayNameFormatViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of IndividualDisplayNameFormatViewFormData)(provider, request)
		End Function 'LoadData

    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualDisplayNameFormatViewFormData
        Inherits ViewFormData
		Private _DISPLAY As String

		Public Property DISPLAY As String
			Get
				Return _DISPLAY
			End Get
			Set(ByVal value As String)
				_DISPLAY = value
			End Set
		End Property

		Public Sub New()    
		End Sub

		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' A null reply or a missing DataFormItem skips SetValues, leaving DISPLAY as Nothing.
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return IndividualDisplayNameFormatViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim __value As Object = Nothing
            fieldValue = Nothing
            Dim __DISPLAY As String = Nothing
            __DISPLAY = Nothing
        	' DISPLAY is overwritten only when the lookup succeeds. A failed lookup keeps the
        	' earlier value, which is Nothing on a new instance.
        	If dfi.TryGetValueForPropertyAssignment("DISPLAY", __DISPLAY) Then
            	DISPLAY = __DISPLAY
			End If
			Dim __DISPLAYDate As Global.System.Nullable(Of Date)
		End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
	End Class

End Namespace
