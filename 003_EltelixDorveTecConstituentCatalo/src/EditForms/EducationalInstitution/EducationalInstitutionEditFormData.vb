' Holds the name and affiliation flag of one educational institution edit form and converts them
' to and from the DataFormItem that the web service exchanges. Every constructor that receives a
' reply or an item fills the properties through SetValues, and so does the
' SetValuesFromDataFormItem override. SetValues leaves a property unchanged when its field is
' missing. ToDataFormItem builds a new item from both properties for saving. DataFormInstanceID
' returns EducationalInstitutionEditForm.SpecId, which pairs this class with its loader.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.EducationalInstitution
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationalInstitutionEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		Private _NAME As String
		
		''' <summary>
		''' Nullable, so a flag that was never loaded stays Nothing and is distinct from False until
		''' SetValues finds ISAFFILIATED.
		''' </summary>
		Private _ISAFFILIATED As Global.System.Nullable(Of Boolean)
		
		Public Sub New()
			MyBase.New((Nothing))
		End Sub
		
		''' <summary>
		''' request must not be Nothing, because its RecordID is read. A missing reply or item
		''' leaves both properties at Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((reply IsNot Nothing)  _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' A Nothing item is accepted and leaves both properties unset.
		''' </summary>
		Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi IsNot Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set
				Me._NAME = value
			End Set
		End Property
		
		Public Property ISAFFILIATED() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ISAFFILIATED
			End Get
			Set
				Me._ISAFFILIATED = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
			Get
				Return EducationalInstitutionEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' dfi must not be Nothing, because it is used without a check.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim p_Value As Object = Nothing
			Dim dffv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim cv_STRING As String = Nothing
			Dim cv_Boolean As Boolean = False
			Dim cv_BBDateTime As Global.System.Nullable(Of Date) = Nothing
			
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", cv_STRING) Then
				Me.NAME = cv_STRING
			End If
			
			' Read through a plain Boolean, so a found field sets ISAFFILIATED to True or False
			' and never back to Nothing.
			cv_Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISAFFILIATED", cv_Boolean) Then
				Me.ISAFFILIATED = cv_Boolean
			End If
			
		End Sub
		
		Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim p_Value As Object = Nothing
			
			p_Value = Me.NAME
			dfi.SetValueIfNotNull("NAME", p_Value)
			
			' An unloaded ISAFFILIATED boxes to Nothing here, while False boxes to a real False,
			' so the two cases reach SetValueIfNotNull differently.
			p_Value = Me.ISAFFILIATED
			dfi.SetValueIfNotNull("ISAFFILIATED", p_Value)
			
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
End Namespace
