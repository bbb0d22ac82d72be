' Loads one view data form, fixed by a Guid, whose only value is the string REVENUESOURCECODE.
' OriginationSettingsViewForm builds a load request from a provider and that Guid and has
' DataFormServices.GetFormData return an OriginationSettingsViewFormData. The data class reads
' REVENUESOURCECODE in SetValues, reached from the reply constructor or the DataFormItem override,
' and DataFormInstanceID returns the same Guid.
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.TopLevel
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OriginationSettingsViewForm
		Private Shared ReadOnly _specId As Guid = New Guid("{f294ce98-c7ba-4686-a2ac-d2c4e8781b20}")
    
		''' <summary>
		''' Private because all members are shared.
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

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As OriginationSettingsViewFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' Sends the default request through the two-argument overload, which callers can use
			' directly with a request they altered.
			Return LoadData(provider, request)
		End Function 'LoadData

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OriginationSettingsViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of OriginationSettingsViewFormData)(provider, request)
		End Function 'LoadData

    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OriginationSettingsViewFormData
        Inherits ViewFormData
		Private _REVENUESOURCECODE As String

		Public Property REVENUESOURCECODE As String
			Get
				Return _REVENUESOURCECODE
			End Get
			Set(ByVal value As String)
				_REVENUESOURCECODE = value
			End Set
		End Property

		Public Sub New()    
		End Sub

		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' When the reply or its DataFormItem is Nothing, SetValues is skipped and
			' REVENUESOURCECODE remains Nothing.
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return OriginationSettingsViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim __value As Object = Nothing
            fieldValue = Nothing
            Dim __REVENUESOURCECODE As String = Nothing
            __REVENUESOURCECODE = Nothing
        	' Only a successful lookup overwrites REVENUESOURCECODE. Otherwise the earlier value,
        	' Nothing on a new instance, is kept.
        	If dfi.TryGetValueForPropertyAssignment("REVENUESOURCECODE", __REVENUESOURCECODE) Then
            	REVENUESOURCECODE = __REVENUESOURCECODE
			End If
			Dim __REVENUESOURCECODEDate As Global.System.Nullable(Of Date)
		End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
	End Class

End Namespace
