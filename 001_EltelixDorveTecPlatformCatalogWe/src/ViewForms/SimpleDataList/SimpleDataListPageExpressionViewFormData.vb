Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.SimpleDataList

	''' <summary>
	''' A class to load data for a data form.
	''' </summary>
	''' <remarks>
	''' This data form's specification RECORD ID is "3ba9bc61-d346-4257-8aed-5ea1fbfcee3b"
	''' This code may be regenerated... do not modify.
	''' Please refer to the SimpleDataListPageExpressionViewForm class for additional usage information.
	''' </remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SimpleDataListPageExpressionViewFormData
		Inherits ViewFormData

		Public Sub New()
			MyBase.New
		End Sub

        ''' <summary>
        ''' A Nothing reply, or a reply without a DataFormItem, leaves NAME and HASPARAMETERS as
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            If reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False Then
                SetValues(dfi:=reply.DataFormItem)
            End If
        End Sub

		Public Sub New(ByVal dataFormItemXml as String)
            MyBase.New()
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return SimpleDataListPageExpressionViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Keys absent from the item leave their properties unchanged.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim val As Object = Nothing
			
			Dim strValue As String = Nothing
			Dim boolValue As Boolean = false
			
			strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then NAME = strValue
            boolValue = false
            ' HASPARAMETERS is nullable. Nothing means the key was absent, while False means the
            ' item carried false.
            If dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", boolValue) Then HASPARAMETERS = boolValue
			
		End Sub


		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem as XmlTypes.DataForms.DataFormItem)
			SetValues(dfi:=dataFormItem)
		End Sub

		Public Property NAME As System.String

		Public Property HASPARAMETERS As System.Nullable(Of System.Boolean)

	End Class
End Namespace
