' Holds the field values of the individual simplified add form and converts them to and from a
' DataFormItem. Loading goes through SetValues, either from the constructors or from the
' SetValuesFromDataFormItem override. Saving goes through ToDataFormItem, which builds a new item
' from every property. SetValues and BuildDataFormItemForSave use the same field-name strings, so
' a field renamed in one must be renamed in the other.
#If Not DesignMode Then
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Constituent
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSimplifiedAddDataFormData
	Inherits AddFormData
	Public Sub New()
	End Sub
	''' <summary>
	''' Values are copied only when both the reply and its DataFormItem exist; otherwise the
	''' properties keep their initializer defaults.
	''' </summary>
	Friend Sub New(ByVal reply As DataFormLoadReply, _
			ByVal request As DataFormLoadRequest)
		If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
			SetValues(reply.DataFormItem)
		End If
	End Sub
	Public Sub New(ByVal dfi As DataFormItem)
		SetValues(dfi)
	End Sub
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


	Public Property LASTNAME() As String
	Public Property FIRSTNAME() As String
	Public Property MIDDLENAME() As String
	Public Property TITLECODEID() As System.Nullable(Of Guid)
	Public Property SUFFIXCODEID() As System.Nullable(Of Guid)
	Public Property TITLE2CODEID() As System.Nullable(Of Guid)
	Public Property SUFFIX2CODEID() As System.Nullable(Of Guid)
	Public Property NICKNAME() As String
	Public Property MAIDENNAME() As String
	Public Enum GENDERCODEVALUES As Integer
		Unknown = 0
		Male = 1
		Female = 2
	End Enum
	''' <summary>
	''' Defaults to Unknown (0), so a new instance sends GENDERCODE even if it was never set.
	''' </summary>
	Public Property GENDERCODE() As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
	''' <summary>
	''' Property representing the BIRTHDATE dataform property. This value is of type FuzzyDate.
	''' </summary>
	Public Property BIRTHDATE() As FuzzyDate = "00000000"
	''' <summary>
	''' Both skip flags start as False rather than Nothing, so they are sent on save unless a caller
	''' clears them.
	''' </summary>
	Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean) = False
	Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean) = False
	Public Property INFOSOURCECODEID() As System.Nullable(Of Guid)
	''' <summary>
	''' Ties this data object to its form by returning the spec ID of the
	''' IndividualSimplifiedAddDataForm class.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return IndividualSimplifiedAddDataForm.SpecId
		End Get
	End Property
	Public Overrides Function ToDataFormItem() As DataFormItem
		Return BuildDataFormItemForSave()
	End Function
	''' <summary>
	''' Assigns a property only when its field can be read from the item, so fields absent from the
	''' item leave existing values untouched rather than reset.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As DataFormItem)
		If dfi IsNot Nothing Then
			Dim objValue As Object = Nothing
			Dim dffv As DataFormFieldValue = Nothing

			Dim sValue As String = Nothing

			Dim temp_LASTNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("LASTNAME", temp_LASTNAME) Then
				LASTNAME = temp_LASTNAME
			End If
			Dim temp_FIRSTNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", temp_FIRSTNAME) Then
				FIRSTNAME = temp_FIRSTNAME
			End If
			Dim temp_MIDDLENAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", temp_MIDDLENAME) Then
				MIDDLENAME = temp_MIDDLENAME
			End If
			' The temporaries are non-nullable Guids, so a successful read always gives the
			' nullable property a value.
			Dim temp_TITLECODEID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", temp_TITLECODEID) Then
				TITLECODEID = temp_TITLECODEID
			End If
			Dim temp_SUFFIXCODEID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", temp_SUFFIXCODEID) Then
				SUFFIXCODEID = temp_SUFFIXCODEID
			End If
			Dim temp_TITLE2CODEID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", temp_TITLE2CODEID) Then
				TITLE2CODEID = temp_TITLE2CODEID
			End If
			Dim temp_SUFFIX2CODEID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", temp_SUFFIX2CODEID) Then
				SUFFIX2CODEID = temp_SUFFIX2CODEID
			End If
			Dim temp_NICKNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", temp_NICKNAME) Then
				NICKNAME = temp_NICKNAME
			End If
			Dim temp_MAIDENNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", temp_MAIDENNAME) Then
				MAIDENNAME = temp_MAIDENNAME
			End If
			' GENDERCODE is read as a Byte and cast to the enum; for example, 2 becomes Female.
			Dim temp_GENDERCODE As Byte = Nothing
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", temp_GENDERCODE) Then
				GENDERCODE = CType(temp_GENDERCODE, GENDERCODEVALUES)
			End If
			objValue = Nothing
			dffv = Nothing
			' BIRTHDATE is read by hand because the stored value may arrive either as a string,
			' which DataListUtility parses, or as a FuzzyDate. A null or DBNull value keeps the
			' current date.
			If dfi.TryGetValue("BIRTHDATE", dffv) Then
				If dffv IsNot Nothing Then
					objValue = dffv.Value
					If objValue IsNot Nothing AndAlso Not objValue Is DBNull.Value Then
						If TypeOf objValue Is String Then
							BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue, String))
						Else
							BIRTHDATE = CType(objValue, FuzzyDate)
						End If
					End If
				End If
			End If
			Dim temp_SKIP_ADDING_SECURITYGROUPS As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", temp_SKIP_ADDING_SECURITYGROUPS) Then
				SKIP_ADDING_SECURITYGROUPS = temp_SKIP_ADDING_SECURITYGROUPS
			End If
			Dim temp_SKIP_ADDING_SITES As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", temp_SKIP_ADDING_SITES) Then
				SKIP_ADDING_SITES = temp_SKIP_ADDING_SITES
			End If
			Dim temp_INFOSOURCECODEID As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", temp_INFOSOURCECODEID) Then
				INFOSOURCECODEID = temp_INFOSOURCECODEID
			End If
		End If
	End Sub
	''' <summary>
	''' Properties of type Nullable with no value box to Nothing when assigned to objValue, so unset
	''' Guid or Boolean fields reach SetValueIfNotNull as Nothing.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim dfi As DataFormItem = New DataFormItem
		Dim objValue As Object = Nothing

		objValue = LASTNAME
		dfi.SetValueIfNotNull("LASTNAME", objValue)
		objValue = FIRSTNAME
		dfi.SetValueIfNotNull("FIRSTNAME", objValue)
		objValue = MIDDLENAME
		dfi.SetValueIfNotNull("MIDDLENAME", objValue)
		objValue = TITLECODEID
		dfi.SetValueIfNotNull("TITLECODEID", objValue)
		objValue = SUFFIXCODEID
		dfi.SetValueIfNotNull("SUFFIXCODEID", objValue)
		objValue = TITLE2CODEID
		dfi.SetValueIfNotNull("TITLE2CODEID", objValue)
		objValue = SUFFIX2CODEID
		dfi.SetValueIfNotNull("SUFFIX2CODEID", objValue)
		objValue = NICKNAME
		dfi.SetValueIfNotNull("NICKNAME", objValue)
		objValue = MAIDENNAME
		dfi.SetValueIfNotNull("MAIDENNAME", objValue)
		' GENDERCODE is a non-nullable enum, so a value is always passed here.
		objValue = GENDERCODE
		dfi.SetValueIfNotNull("GENDERCODE", objValue)
		' The date is passed as its storage string, which is the string form that SetValues can
		' parse back.
		objValue = BIRTHDATE.ToStorageString()
		dfi.SetValueIfNotNull("BIRTHDATE", objValue)
		objValue = SKIP_ADDING_SECURITYGROUPS
		dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", objValue)
		objValue = SKIP_ADDING_SITES
		dfi.SetValueIfNotNull("SKIP_ADDING_SITES", objValue)
		objValue = INFOSOURCECODEID
		dfi.SetValueIfNotNull("INFOSOURCECODEID", objValue)

		Return dfi
	End Function
	''' <summary>
	''' Routes loading by the base class through the same SetValues logic that the constructors use.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		SetValues(dataFormItem)
	End Sub
End Class
End Namespace
#End If
