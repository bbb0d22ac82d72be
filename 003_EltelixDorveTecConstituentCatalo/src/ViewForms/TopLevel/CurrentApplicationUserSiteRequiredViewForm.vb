' Loads one view data form, fixed by a Guid, whose only value is a nullable Boolean SITEREQUIRED.
' CurrentApplicationUserSiteRequiredViewForm builds a load request from a provider and that Guid
' and asks DataFormServices.GetFormData for a CurrentApplicationUserSiteRequiredViewFormData. The
' data class fills the flag in SetValues, which both the reply constructor and the DataFormItem
' override call, and its DataFormInstanceID returns the same Guid.
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.TopLevel
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CurrentApplicationUserSiteRequiredViewForm
		Private Shared ReadOnly _specId As Guid = New Guid("{ba9e069f-03d0-47ef-b33d-04df61b16b07}")
    
		''' <summary>
		''' Private because every member is shared, so no instance is needed.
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

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CurrentApplicationUserSiteRequiredViewFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' The one-argument overload always sends an unchanged request, while the two-argument
			' one accepts a request the caller built or adjusted.
			Return LoadData(provider, request)
		End Function 'LoadData

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As CurrentApplicationUserSiteRequiredViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CurrentApplicationUserSiteRequiredViewFormData)(provider, request)
		End Function 'LoadData

    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CurrentApplicationUserSiteRequiredViewFormData
        Inherits ViewFormData
		Private _SITEREQUIRED As Global.System.Nullable(Of Boolean)

		Public Property SITEREQUIRED As Global.System.Nullable(Of Boolean)
			Get
				Return _SITEREQUIRED
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_SITEREQUIRED = value
			End Set
		End Property

		Public Sub New()    
		End Sub

		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' With no reply or no DataFormItem nothing is read and SITEREQUIRED stays Nothing.
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return CurrentApplicationUserSiteRequiredViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim __value As Object = Nothing
            fieldValue = Nothing
			Dim isSet As Boolean = False
            ' Only when the lookup succeeds is the property assigned, and then it holds True or
            ' False, since isSet is a plain Boolean starting at False.
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", isSet) Then
                SITEREQUIRED = isSet
            End If
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
	End Class

End Namespace
