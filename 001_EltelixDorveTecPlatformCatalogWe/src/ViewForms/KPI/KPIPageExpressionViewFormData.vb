' Holds the NAME and HASPARAMETERS values loaded by the KPI page expression form. The reply and
' XML constructors and SetValuesFromDataFormItem all reach SetValues, which copies each field only
' when the item supplies it.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace  ViewForms.KPI
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class KPIPageExpressionViewFormData
		Inherits ViewFormData
		
		#Region "Public Properties"
		Public Property [NAME] as [String]
		''' <summary>
		''' Nullable, so Nothing means the field was never supplied, which is distinct from False.
		''' </summary>
		Public Property [HASPARAMETERS] as System.Nullable(Of Boolean)
		#End Region
		#Region "Constructors"
		Public Sub New()
			MyBase.New()
			'nop
		End Sub
		''' <summary>
		''' A null reply, or a reply without a DataFormItem, gives an object with both properties
		''' Nothing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New()
			If reply Is Nothing = False Then
				If reply.DataFormItem Is Nothing = False Then
					Me.SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region
		
		#Region "Public Methods"
		#Region "DataFormInstanceID"
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return KPIPageExpressionViewForm.SpecId
			End Get
		End Property
		#End Region
		#Region "SetValues"
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim defaultValue as Object = nothing
			Dim fieldValue as DataFormFieldValue = nothing

			Dim NAME_tmp as [String] = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NAME", NAME_tmp) = True) Then
				Me.[NAME] = NAME_tmp
			End If

			' False is only the temporary's starting value; it reaches HASPARAMETERS only when the
			' item supplies the field.
			Dim HASPARAMETERS_tmp as Boolean = False
			If (dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", HASPARAMETERS_tmp) = True) Then
				Me.[HASPARAMETERS] = HASPARAMETERS_tmp
			End If
		End Sub
		#End Region
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		#End Region
	End Class
End Namespace
