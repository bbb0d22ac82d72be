' Loads one view data form, fixed by a Guid, whose only value is the string
' INDIVIDUALREVENUERECOGNITIONTYPE. IndividualRecognitionDefaultSettingsViewForm makes a load
' request from a provider and that Guid and asks DataFormServices.GetFormData for an
' IndividualRecognitionDefaultSettingsViewFormData. The data class reads the value in SetValues,
' called from the reply constructor and from the DataFormItem override, and its DataFormInstanceID
' returns the same Guid, so the two classes share one identifier.
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.TopLevel
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecognitionDefaultSettingsViewForm
		Private Shared ReadOnly _specId As Guid = New Guid("{a5eb8815-8de3-412d-924f-14cd98bdd3f1}")
    
		''' <summary>
		''' Private so the class, which only has shared members, cannot be instantiated.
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

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As IndividualRecognitionDefaultSettingsViewFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' Same as calling CreateRequest and then the two-argument overload. Callers needing a
			' modified request use those two steps directly.
			Return LoadData(provider, request)
		End Function 'LoadData

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As IndividualRecognitionDefaultSettingsViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of IndividualRecognitionDefaultSettingsViewFormData)(provider, request)
		End Function 'LoadData

    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecognitionDefaultSettingsViewFormData
        Inherits ViewFormData
		Private _INDIVIDUALREVENUERECOGNITIONTYPE As String

		Public Property INDIVIDUALREVENUERECOGNITIONTYPE As String
			Get
				Return _INDIVIDUALREVENUERECOGNITIONTYPE
			End Get
			Set(ByVal value As String)
				_INDIVIDUALREVENUERECOGNITIONTYPE = value
			End Set
		End Property

		Public Sub New()    
		End Sub

		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' Guards against a null reply or a reply with no DataFormItem, in which case
			' INDIVIDUALREVENUERECOGNITIONTYPE stays Nothing and no exception is raised.
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return IndividualRecognitionDefaultSettingsViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim __value As Object = Nothing
            fieldValue = Nothing
            Dim __INDIVIDUALREVENUERECOGNITIONTYPE As String = Nothing
            __INDIVIDUALREVENUERECOGNITIONTYPE = Nothing
        	' The property is assigned only when the lookup succeeds, so an absent field leaves
        	' the existing value, Nothing on a new instance, rather than clearing it.
        	If dfi.TryGetValueForPropertyAssignment("INDIVIDUALREVENUERECOGNITIONTYPE", __INDIVIDUALREVENUERECOGNITIONTYPE) Then
            	INDIVIDUALREVENUERECOGNITIONTYPE = __INDIVIDUALREVENUERECOGNITIONTYPE
			End If
			Dim __INDIVIDUALREVENUERECOGNITIONTYPEDate As Global.System.Nullable(Of Date)
		End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
	End Class

End Namespace
