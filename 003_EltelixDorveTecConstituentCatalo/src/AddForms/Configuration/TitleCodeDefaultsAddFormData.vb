' Holds a description and a gender code for the title code defaults add form and moves them
' between typed properties and a DataFormItem. SetValues fills the properties during loading or
' from an existing item, and ToDataFormItem builds a new item for saving. DataFormInstanceID
' points to TitleCodeDefaultsAddForm.SpecId, which ties the object to the spec that the wrapper
' loads.
Option Strict On
Option Explicit On
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPIHelper
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Configuration
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class TitleCodeDefaultsAddFormData
		Inherits AddFormData
		
		Private _DESCRIPTION As String
		
		''' <summary>
		''' Defaults to Unknown, which is also the value kept when GENDERCODE is absent from the
		''' loaded item.
		''' </summary>
		Private _GENDERCODE As TitleCodeDefaultsAddFormData.GENDERCODEVALUES = GENDERCODEVALUES.Unknown
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property DESCRIPTION As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set
				Me._DESCRIPTION = value
			End Set
		End Property
		
		Public Property GENDERCODE As TitleCodeDefaultsAddFormData.GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set
				Me._GENDERCODE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return TitleCodeDefaultsAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Fields are copied only on a successful lookup. GENDERCODE arrives as a Byte and is cast
		''' without a range check, so 1 gives Male, while an unnamed value such as 9 passes through
		''' unchanged.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim value As Object = Nothing
			Dim dff As DataForms.DataFormFieldValue = Nothing
			Dim dffValueAsString As String = Nothing
			dffValueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", dffValueAsString) Then
				Me.DESCRIPTION = dffValueAsString
			End If
			Dim valGENDERCODE As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", valGENDERCODE) Then
				Me.GENDERCODE = CType(valGENDERCODE,TitleCodeDefaultsAddFormData.GENDERCODEVALUES)
			End If
		End Sub
		
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim value As Object = Nothing
			Dim dfi = New DataForms.DataFormItem
			' DESCRIPTION is Nothing until set, so a new instance hands Nothing to
			' SetValueIfNotNull; GENDERCODE boxes as the enum and is never Nothing.
			value = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", value)
			value = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", value)
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		''' <summary>
		''' Values 0 to 2 match the order of TitleCodeDefaultsAddFormCodes.GENDERCODEVALUES_GetList
		''' and its label mappings.
		''' </summary>
		Public Enum GENDERCODEVALUES
			
			Unknown = 0
			
			Male = 1
			
			Female = 2
		End Enum
	End Class
End Namespace
