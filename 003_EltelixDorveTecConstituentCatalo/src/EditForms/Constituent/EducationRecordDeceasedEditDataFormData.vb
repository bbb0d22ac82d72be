' Holds the values of an edit form that records whether a person is deceased and the date of
' death, and moves them to and from a DataFormItem. The constructors and SetValuesFromDataFormItem
' all load through SetValues, which reads the flag and the fuzzy date field by field.
' ToDataFormItem goes through BuildDataFormItemForSave to produce the item sent on save, writing
' the date as its storage string. DataFormInstanceID ties every instance to the spec ID exposed by
' EducationRecordDeceasedEditDataForm.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Constituent
	
	'''<summary>
	'''form data for EducationRecordDeceasedEditDataForm
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _ 
	Public NotInheritable Class EducationRecordDeceasedEditDataFormData
		Inherits EditFormData
		
		''' <summary>
		''' Nullable so that "never loaded" stays distinct from False; SetValues assigns it only
		''' when the item yields a value.
		''' </summary>
		Private _DECEASED As System.Nullable(Of System.Boolean)
		
		Private _DECEASEDDATE As FuzzyDate
		
		Public Sub New()
			MyBase.New(CType(Nothing,String))
			Return
		End Sub
		
		''' <summary>
		''' Load path: the record ID comes from the request, and a Nothing reply or Nothing item
		''' leaves both properties at their defaults.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New(request.RecordID)
			
			If ((reply IsNot Nothing) _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' A Nothing item is tolerated and simply leaves the properties unset.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property DECEASED() As System.Nullable(Of System.Boolean)
			Get
				Return Me._DECEASED
			End Get
			Set
				Me._DECEASED = value
			End Set
		End Property
		
		Public Property DECEASEDDATE() As FuzzyDate
			Get
				Return Me._DECEASEDDATE
			End Get
			Set
				Me._DECEASEDDATE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return EducationRecordDeceasedEditDataForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Each field is assigned only when the item supplies it, so a field missing from dfi keeps
		''' whatever value the object already held.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim objValue As Object = Nothing
			Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			objValue = Nothing
			val = Nothing
			Dim bval As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("DECEASED", bval) Then
				Me.DECEASED = bval
			End If
			
			objValue = Nothing
			val = Nothing
			' The date can arrive either as a string, converted by DataListUtility, or as a
			' FuzzyDate object that is cast directly; Nothing or DBNull leaves DECEASEDDATE
			' unchanged.
			If dfi.TryGetValue("DECEASEDDATE", val) AndAlso (Not val Is Nothing) Then
				objValue = val.Value
				If (Not objValue Is Nothing) AndAlso (Not objValue Is System.DBNull.Value) Then
					If TypeOf objValue Is String Then
						Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(objValue))
					Else
						Me.DECEASEDDATE = CType(objValue,FuzzyDate)
					End If
				End If
			End If
			
		End Sub
		
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim objValue As Object = Nothing
			' The date is sent as its storage string, the same string form SetValues knows how to
			' parse back.
			objValue = Me.DECEASEDDATE.ToStorageString
			objValue = CType(objValue,System.Object)
			dfi.SetValueIfNotNull("DECEASEDDATE", objValue)
			
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
