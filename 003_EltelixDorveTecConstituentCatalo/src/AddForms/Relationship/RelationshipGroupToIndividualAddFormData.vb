' Holds the field values of the RelationshipGroupToIndividualAddForm spec, including soft-credit
' and recognition properties for both sides, and converts them to and from a DataFormItem.
' SetValues is the single load path, reached from the filling constructors and the
' SetValuesFromDataFormItem override, and it copies only the fields the item carries.
' ToDataFormItem builds the save item from a subset of the properties; CONSTITUENTNAME,
' CONSTITUENTTYPE, PRIMARYISCONSTITUENT and RECIPROCALCONSTITUENTTYPE are loaded but not written
' back. DataFormInstanceID takes its id from RelationshipGroupToIndividualAddForm.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.Relationship
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToIndividualAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		Dim _CONSTITUENTNAME As String
		Dim _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
		Dim _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Dim _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Dim _STARTDATE As System.Nullable(Of System.DateTime)
		Dim _ENDDATE As System.Nullable(Of System.DateTime)
		Dim _COMMENTS As String
		Dim _CONSTITUENTTYPE As System.Nullable(Of Integer)
		
		''' <summary>
		''' Starts as False, so the flag has a value before any load and is handed on at save time
		''' as a non-Nothing value even if nothing sets it.
		''' </summary>
		Dim _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
		''' <summary>
		''' Plain Decimal defaulting to 100. It can never be Nothing, so BuildDataFormItemForSave
		''' always passes it on, as 100 unless a load or a caller changes it.
		''' </summary>
		Dim _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
		Dim _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = False
		''' <summary>
		''' Same rule as the primary factor: it is non-nullable, defaults to 100 and is always
		''' passed on at save time.
		''' </summary>
		Dim _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
		Dim _PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Dim _RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Set from the load item but absent from the save item.
		''' </summary>
		Dim _PRIMARYISCONSTITUENT As System.Nullable(Of Boolean)
		''' <summary>
		''' Read in SetValues with the same String-or-cast handling as CONSTITUENTTYPE; it is not
		''' written on save.
		''' </summary>
		Dim _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Integer)
		
		''' <summary>
		''' Instantiates a new copy of the RelationshipGroupToIndividualAddForm spec
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>
		''' Used with a load reply. The request argument is not read, and a missing reply or reply
		''' item leaves every property at its default, including both match factors at 100.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		''' <summary>
		''' Instantiates a new copy of the base spec and sets values from the supplied DataFormItem.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dfi)
		End Sub
		''' <summary>
		''' Instantiates a new copy of the base spec and sets values based on the supplied DataFormItem XML.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' The XML string binds to the inherited String overload of SetValuesFromDataFormItem,
			' not to the DataFormItem override declared in this class.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property CONSTITUENTNAME() As String
			Get
				Return Me._CONSTITUENTNAME
			End Get
			Set
				Me._CONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return Me._RECIPROCALCONSTITUENTID
			End Get
			Set
				Me._RECIPROCALCONSTITUENTID = value
			End Set
		End Property
		
		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._RECIPROCALTYPECODEID
			End Get
			Set
				Me._RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._RELATIONSHIPTYPECODEID
			End Get
			Set
				Me._RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Public Property STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = value
			End Set
		End Property
		
		Public Property ENDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return Me._ENDDATE
			End Get
			Set
				Me._ENDDATE = value
			End Set
		End Property
		
		Public Property COMMENTS() As String
			Get
				Return Me._COMMENTS
			End Get
			Set
				Me._COMMENTS = value
			End Set
		End Property
		
		Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)
			Get
				Return Me._CONSTITUENTTYPE
			End Get
			Set
				Me._CONSTITUENTTYPE = value
			End Set
		End Property
		
		Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
			Get
				Return Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				Me._PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		''' <summary>
		''' Under VB conversion rules, assigning Nothing to this Decimal property stores 0, not an
		''' absent value.
		''' </summary>
		Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return Me._PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set
				Me._PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
			Get
				Return Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set
				Me._RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		
		Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return Me._RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set
				Me._RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		
		Public Property PRIMARYRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set
				Me._PRIMARYRECOGNITIONTYPECODEID = value
			End Set
		End Property
		
		Public Property RECIPROCALRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set
				Me._RECIPROCALRECOGNITIONTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYISCONSTITUENT() As System.Nullable(Of Boolean)
			Get
				Return Me._PRIMARYISCONSTITUENT
			End Get
			Set
				Me._PRIMARYISCONSTITUENT = value
			End Set
		End Property
		
		Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Integer)
			Get
				Return Me._RECIPROCALCONSTITUENTTYPE
			End Get
			Set
				Me._RECIPROCALCONSTITUENTTYPE = value
			End Set
		End Property
		
		''' <summary>
		''' Ties this object to the RelationshipGroupToIndividualAddForm spec id. The Form2 data
		''' class reports a different spec.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return RelationshipGroupToIndividualAddForm.SpecId
			End Get
		End Property
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		''' <summary>
		''' A Nothing item is ignored. Each field is assigned only when its lookup succeeds, so
		''' fields missing from the item keep their current values; for example, both soft-credit
		''' flags stay False and both match factors stay 100.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then
				Return
			End If
			Dim sValue As String = Nothing
			Dim guidValue As System.Guid = System.Guid.Empty
			Dim boolValue As Boolean
			Dim intEnum As System.Nullable(Of Integer)
			Dim dateValue As System.Nullable(Of System.DateTime)
			Dim dataValue As System.Object = Nothing
			Dim fieldInfo As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sValue) Then
				Me.CONSTITUENTNAME = sValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
				Me.RECIPROCALCONSTITUENTID = guidValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
				Me.RECIPROCALTYPECODEID = guidValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
				Me.RELATIONSHIPTYPECODEID = guidValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
				Me.STARTDATE = dateValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
				Me.ENDDATE = dateValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", sValue) Then
				Me.COMMENTS = sValue	
			End If
			' Scratch variables are cleared before each hand-read block. In this block, Nothing
			' and DBNull are skipped, a String goes through DataListStringValueToInt, and any
			' other value is cast to Integer?.
			dataValue = Nothing
			fieldInfo = Nothing
			If dfi.TryGetValue("CONSTITUENTTYPE", fieldInfo) Then
				If (fieldInfo IsNot Nothing) Then
					dataValue = fieldInfo.Value
					If (Not dataValue Is Nothing) AndAlso (Not dataValue Is DBNull.Value) Then
						If TypeOf dataValue Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(dataValue,String))
						Else
							Me.CONSTITUENTTYPE = CType(If(dataValue Is Nothing, intEnum, dataValue), System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
				Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolValue	
			End If
			' Match factors are read by hand. Nothing or DBNull leaves the current value, 100 by
			' default, a String is converted with DataListUtility.DataListStringValueToDec, and
			' other values are cast to Decimal. For example, a field that is absent or holds
			' DBNull keeps 100.
			dataValue = Nothing
			fieldInfo = Nothing
			If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", fieldInfo) Then
				If (fieldInfo IsNot Nothing) Then
					dataValue = fieldInfo.Value
					If (Not dataValue Is Nothing) AndAlso (Not dataValue Is DBNull.Value) Then
						If TypeOf dataValue Is String Then
							Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dataValue,String))
						Else
							' Reached only with a value that is neither Nothing, DBNull nor a
							' String, and CType converts it to Decimal.
							Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(dataValue, Decimal)
						End If
					End If
				End If
			End If
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
				Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolValue	
			End If
			' Same handling as the primary factor. The two factors are read independently, so one
			' may change while the other keeps 100.
			dataValue = Nothing
			fieldInfo = Nothing
			If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", fieldInfo) Then
				If (fieldInfo IsNot Nothing) Then
					dataValue = fieldInfo.Value
					If (Not dataValue Is Nothing) AndAlso (Not dataValue Is DBNull.Value) Then
						If TypeOf dataValue Is String Then
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dataValue,String))
						Else
							Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(dataValue, Decimal)
						End If
					End If
				End If
			End If
			' Recognition type ids follow the Guid pattern used above: a present field always
			' yields a value, never Nothing.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
				Me.PRIMARYRECOGNITIONTYPECODEID = guidValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
				Me.RECIPROCALRECOGNITIONTYPECODEID = guidValue	
			End If
			' PRIMARYISCONSTITUENT is set here only; BuildDataFormItemForSave does not include it.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", boolValue) Then
				Me.PRIMARYISCONSTITUENT = boolValue	
			End If
			dataValue = Nothing
			fieldInfo = Nothing
			' Uses the same Nothing/DBNull skip and String conversion through
			' DataListStringValueToInt as CONSTITUENTTYPE.
			If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", fieldInfo) Then
				If (fieldInfo IsNot Nothing) Then
					dataValue = fieldInfo.Value
					If (Not dataValue Is Nothing) AndAlso (Not dataValue Is DBNull.Value) Then
						If TypeOf dataValue Is String Then
							Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(dataValue,String))
						Else
							Me.RECIPROCALCONSTITUENTTYPE = CType(If(dataValue Is Nothing, intEnum, dataValue), System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
		End Sub
		''' <summary>
		''' Builds a fresh item on each call. Nullable properties without a value box to Nothing
		''' when assigned to outValue, while the Decimal factors always box to a number and the two
		''' soft-credit flags start as False. So with nothing else set, those four are still handed
		''' to SetValueIfNotNull as non-Nothing values.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dataFormItemForSave As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim outValue As Object = Nothing
			outValue = Me.RECIPROCALCONSTITUENTID
			dataFormItemForSave.SetValueIfNotNull("RECIPROCALCONSTITUENTID", outValue)
			outValue = Me.RECIPROCALTYPECODEID
			dataFormItemForSave.SetValueIfNotNull("RECIPROCALTYPECODEID", outValue)
			outValue = Me.RELATIONSHIPTYPECODEID
			dataFormItemForSave.SetValueIfNotNull("RELATIONSHIPTYPECODEID", outValue)
			outValue = Me.STARTDATE
			dataFormItemForSave.SetValueIfNotNull("STARTDATE", outValue)
			outValue = Me.ENDDATE
			dataFormItemForSave.SetValueIfNotNull("ENDDATE", outValue)
			outValue = Me.COMMENTS
			dataFormItemForSave.SetValueIfNotNull("COMMENTS", outValue)
			outValue = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dataFormItemForSave.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", outValue)
			' A Decimal boxes to a non-Nothing object even when it is 0, so a zero factor is
			' handed on like any other value.
			outValue = Me.PRIMARYSOFTCREDITMATCHFACTOR
			dataFormItemForSave.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", outValue)
			outValue = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dataFormItemForSave.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", outValue)
			outValue = Me.RECIPROCALSOFTCREDITMATCHFACTOR
			dataFormItemForSave.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", outValue)
			outValue = Me.PRIMARYRECOGNITIONTYPECODEID
			dataFormItemForSave.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", outValue)
			outValue = Me.RECIPROCALRECOGNITIONTYPECODEID
			dataFormItemForSave.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", outValue)
			Return dataFormItemForSave
		End Function
		''' <summary>
		''' Routes the base class's item-based load through SetValues, so both load paths share one
		''' field mapping.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
End Namespace
