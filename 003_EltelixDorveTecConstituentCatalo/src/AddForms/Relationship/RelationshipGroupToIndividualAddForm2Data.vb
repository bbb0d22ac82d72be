' Holds the field values of the RelationshipGroupToIndividualAddForm2 spec and converts them to
' and from a DataFormItem. Loading runs through SetValues, which is reached from each filling
' constructor and from the SetValuesFromDataFormItem override. It copies only the fields the item
' carries, so absent ones keep their current values. Saving runs through ToDataFormItem, which
' builds a fresh item from a subset of the properties; CONSTITUENTNAME and CONSTITUENTTYPE are
' read on load but not written back. DataFormInstanceID ties the object to the spec id held by
' RelationshipGroupToIndividualAddForm2.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.Relationship
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToIndividualAddForm2Data
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		Dim _CONSTITUENTNAME As String
		Dim _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
		Dim _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Dim _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Dim _STARTDATE As System.Nullable(Of System.DateTime)
		Dim _ENDDATE As System.Nullable(Of System.DateTime)
		Dim _KEYNAME As String
		Dim _FIRSTNAME As String
		''' <summary>
		''' Starts as False rather than Nothing, so a new object already has a value for this flag,
		''' and BuildDataFormItemForSave hands it on as a non-Nothing value even if no caller sets
		''' it.
		''' </summary>
		Dim _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean) = False
		Dim _SKIP_ADDING_SITES As System.Nullable(Of Boolean) = False
		''' <summary>
		''' Filled only by the hand-read CONSTITUENTTYPE block in SetValues; the save item does not
		''' include it.
		''' </summary>
		Dim _CONSTITUENTTYPE As System.Nullable(Of Integer)
		
		''' <summary>
		''' Instantiates a new copy of the RelationshipGroupToIndividualAddForm2 spec
		''' </summary>
		Public Sub New()
		End Sub
		''' <summary>
		''' Used with a load reply. The request argument is not read, and a missing reply or reply
		''' item leaves every property at its default.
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
		
		Public Property KEYNAME() As String
			Get
				Return Me._KEYNAME
			End Get
			Set
				Me._KEYNAME = value
			End Set
		End Property
		
		Public Property FIRSTNAME() As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set
				Me._FIRSTNAME = value
			End Set
		End Property
		
		Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean)
			Get
				Return Me._SKIP_ADDING_SECURITYGROUPS
			End Get
			Set
				Me._SKIP_ADDING_SECURITYGROUPS = value
			End Set
		End Property
		
		Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean)
			Get
				Return Me._SKIP_ADDING_SITES
			End Get
			Set
				Me._SKIP_ADDING_SITES = value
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
		
		''' <summary>
		''' Returns the companion class's spec id, so this data always identifies the
		''' RelationshipGroupToIndividualAddForm2 spec.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return RelationshipGroupToIndividualAddForm2.SpecId
			End Get
		End Property
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		''' <summary>
		''' A Nothing item is ignored. Each TryGetValueForPropertyAssignment call assigns its
		''' property only when it returns True, so a field missing from the item leaves that
		''' property as it was; for example, SKIP_ADDING_SITES then stays False.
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
			' The plain Guid read here is wrapped into a Guid? with a value, so a present field
			' always yields a value on this path, never Nothing.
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
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", sValue) Then
				Me.KEYNAME = sValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", sValue) Then
				Me.FIRSTNAME = sValue	
			End If
			' boolValue is a plain Boolean, so a present field always sets the nullable flag to
			' True or False.
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolValue) Then
				Me.SKIP_ADDING_SECURITYGROUPS = boolValue	
			End If
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", boolValue) Then
				Me.SKIP_ADDING_SITES = boolValue	
			End If
			' CONSTITUENTTYPE is read by hand. Nothing and DBNull values are skipped and leave the
			' property unchanged, a String goes through DataListUtility.DataListStringValueToInt,
			' and any other value is cast to Integer?.
			dataValue = Nothing
			fieldInfo = Nothing
			If dfi.TryGetValue("CONSTITUENTTYPE", fieldInfo) Then
				If (fieldInfo IsNot Nothing) Then
					dataValue = fieldInfo.Value
					If (Not dataValue Is Nothing) AndAlso (Not dataValue Is DBNull.Value) Then
						If TypeOf dataValue Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(dataValue,String))
						Else
							' Reached only with a value that is neither Nothing, DBNull nor a
							' String, so the cast is applied to dataValue itself.
							Me.CONSTITUENTTYPE = CType(If(dataValue Is Nothing, intEnum, dataValue), System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
		End Sub
		''' <summary>
		''' Builds a new item on each call. A nullable property with no value boxes to Nothing when
		''' assigned to outValue, while the two skip flags, which start as False, box as Booleans.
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
			outValue = Me.KEYNAME
			dataFormItemForSave.SetValueIfNotNull("KEYNAME", outValue)
			outValue = Me.FIRSTNAME
			dataFormItemForSave.SetValueIfNotNull("FIRSTNAME", outValue)
			outValue = Me.SKIP_ADDING_SECURITYGROUPS
			dataFormItemForSave.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", outValue)
			outValue = Me.SKIP_ADDING_SITES
			dataFormItemForSave.SetValueIfNotNull("SKIP_ADDING_SITES", outValue)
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
