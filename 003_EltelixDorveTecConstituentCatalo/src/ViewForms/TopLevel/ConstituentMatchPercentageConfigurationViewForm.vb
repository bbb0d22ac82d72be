' Loads one view data form, fixed by a Guid, into a typed object with a Decimal threshold and a
' nullable Boolean flag. The shared class below builds a load request from a provider and that
' Guid, then GetFormData returns a ConstituentMatchPercentageConfigurationViewFormData. That class
' fills its properties in SetValues, and its DataFormInstanceID returns the same Guid, so both
' classes must keep one identifier.
Imports System
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.TopLevel
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMatchPercentageConfigurationViewForm
		Private Shared ReadOnly _specId As Guid = New Guid("{4f0b30a4-be82-442b-9a35-a56a11cca68f}")
    
		''' <summary>
		''' Private because the class has only shared members and is never instantiated.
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

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituentMatchPercentageConfigurationViewFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' Delegates to the two-argument overload, so a caller that must alter the request can
			' call CreateRequest itself and pass the result there.
			Return LoadData(provider, request)
		End Function 'LoadData

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentMatchPercentageConfigurationViewFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentMatchPercentageConfigurationViewFormData)(provider, request)
		End Function 'LoadData

    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMatchPercentageConfigurationViewFormData
        Inherits ViewFormData
		Private _OVERALLMATCHTHRESHOLD As Decimal
		Private _DUPLICATESEARCHENABLED As Global.System.Nullable(Of Boolean)

		Public Property OVERALLMATCHTHRESHOLD As Decimal
			Get
				Return _OVERALLMATCHTHRESHOLD
			End Get
			Set(ByVal value As Decimal)
				_OVERALLMATCHTHRESHOLD = value
			End Set
		End Property

		Public Property DUPLICATESEARCHENABLED As Global.System.Nullable(Of Boolean)
			Get
				Return _DUPLICATESEARCHENABLED
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_DUPLICATESEARCHENABLED = value
			End Set
		End Property

		Public Sub New()    
		End Sub

		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' A null reply, or a reply without a DataFormItem, leaves the threshold at 0 and the
			' flag at Nothing instead of throwing.
			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituentMatchPercentageConfigurationViewForm.SpecId
			End Get
		End Property

		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim __value As Object = Nothing
            fieldValue = Nothing
            __value = Nothing
            fieldValue = Nothing
            ' A missing field, a null entry, Nothing or DBNull all leave the threshold unchanged,
            ' which is 0 on a new instance because the property is a non-nullable Decimal.
            If dfi.TryGetValue("OVERALLMATCHTHRESHOLD", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    __value = fieldValue.Value
                    If (__value IsNot Nothing) AndAlso (__value IsNot DBNull.Value) Then
                        ' String values go through DataListStringValueToDec, and all others go
                        ' through CDec, so a Double 85.5 becomes 85.5D and a type CDec cannot
                        ' convert raises InvalidCastException.
                        If TypeOf __value Is String Then
                            OVERALLMATCHTHRESHOLD = DataListUtility.DataListStringValueToDec(CStr(__value))
                        Else
                            OVERALLMATCHTHRESHOLD = CDec(__value)
                        End If
                    End If
                End If
            End If
			Dim isSet As Boolean = False
			' isSet starts False, so a successful lookup stores True or False and never Nothing,
			' while a failed one keeps the earlier value.
			If dfi.TryGetValueForPropertyAssignment("DUPLICATESEARCHENABLED", isSet) Then
     			DUPLICATESEARCHENABLED = isSet
			End If
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub
	End Class

End Namespace
