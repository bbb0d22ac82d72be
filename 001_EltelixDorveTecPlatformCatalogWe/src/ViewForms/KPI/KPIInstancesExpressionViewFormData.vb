' Carries the one value, CONTEXTRECORDNAME, returned by the KPI instances expression form. Both
' filling constructors and SetValuesFromDataFormItem end in SetValues, and DataFormInstanceID
' reports the form class's spec id.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace  ViewForms.KPI
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class KPIInstancesExpressionViewFormData
		Inherits ViewFormData
		
		#Region "Public Properties"
		Public Property [CONTEXTRECORDNAME] as [String]
		#End Region
		#Region "Constructors"
		Public Sub New()
			MyBase.New()
			'nop
		End Sub
		''' <summary>
		''' A null reply or a missing DataFormItem leaves CONTEXTRECORDNAME as Nothing instead of
		''' throwing.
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
		''' <summary>
		''' Ties the data back to the spec id used to request it.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return KPIInstancesExpressionViewForm.SpecId
			End Get
		End Property
		#End Region
		#Region "SetValues"
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim defaultValue as Object = nothing
			Dim fieldValue as DataFormFieldValue = nothing

			' The property is set only when the item yields a value, so reloading without the
			' field keeps the earlier name.
			Dim CONTEXTRECORDNAME_tmp as [String] = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CONTEXTRECORDNAME", CONTEXTRECORDNAME_tmp) = True) Then
				Me.[CONTEXTRECORDNAME] = CONTEXTRECORDNAME_tmp
			End If
		End Sub
		#End Region
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		#End Region
	End Class
End Namespace
