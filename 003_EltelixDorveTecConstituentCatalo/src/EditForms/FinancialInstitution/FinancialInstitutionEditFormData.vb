' Holds the financial institution fields of an edit form and converts them to and from a
' DataFormItem. Data comes in through the reply and item constructors or
' SetValuesFromDataFormItem, all of which pass it to SetValues. Data goes out through
' ToDataFormItem, which delegates to BuildDataFormItemForSave. SetValues and
' BuildDataFormItemForSave read and write the same thirteen field names, so a loaded item can be
' edited and saved back without renaming anything. DataFormInstanceID ties the data to
' FinancialInstitutionEditForm's SpecId.
Namespace EditForms.FinancialInstitution
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FinancialInstitutionEditFormData
	Inherits Global.Eltelix.DorveTec.WebAPI.EditFormData

	''' <summary>
	''' Invokes the parent constructor(Nothing)
	''' </summary>
	Public Sub New()
		' No record ID is passed, which suits data built in code rather than loaded from a reply.
		MyBase.New(Nothing)
	End Sub

	Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' request.RecordID is read before any check, so request must not be Nothing. The record ID
		' is kept even when the reply holds no item, and then every field stays Nothing.
		MyBase.New(request.RecordID)
		If ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then Return
		Me.SetValues(reply.DataFormItem)
	End Sub

	Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If ((dfi Is Nothing) OrElse (dfi Is Nothing)) Then Return
		Me.SetValues(dfi)
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		' Hands the XML text to the base class's string overload rather than parsing it here.
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


	''' <summary>
	''' Financial institution name</summary>
	Public Property FINANCIALINSTITUTION As System.String

	''' <summary>
	''' Branch name</summary>
	Public Property BRANCHNAME As System.String

	''' <summary>
	''' Routing number</summary>
	Public Property ROUTINGNUMBER As System.String

	''' <summary>
	''' Specifies whether or not this financial institution is a sponsoring institution</summary>
	Public Property ISSPONSORINGINSTITUTION As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Bank account name</summary>
	Public Property ACCOUNTNAME As System.String

	''' <summary>
	''' Bank account number</summary>
	Public Property ACCOUNTNUMBER As System.String

	''' <summary>
	''' User-defined financial institution identifier</summary>
	Public Property USERNUMBER As System.String

	''' <summary>
	''' Address block</summary>
	Public Property ADDRESSBLOCK As System.String

	''' <summary>
	''' City</summary>
	Public Property CITY As System.String

	''' <summary>
	''' State</summary>
	Public Property STATEID As System.Nullable(Of System.Guid)

	''' <summary>
	''' LINES.POSTCODE.document.title</summary>
	Public Property POSTCODE As System.String

	''' <summary>
	''' Country</summary>
	Public Property COUNTRYID As System.Nullable(Of System.Guid)

	''' <summary>
	''' Phone</summary>
	Public Property PHONENUMBER As System.String

	''' <summary>
	''' Unique identifier for the edit form data.</summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			' Returns FinancialInstitutionEditForm's SpecId, not FinancialInstitutionEditForm2's,
			' so this data identifies with the first form.
			Return FinancialInstitutionEditForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Builds a DataFormItem from the properties that are assigned.
	''' </summary>
	''' <returns></returns>
	Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

	''' <summary>
	''' Sets the properties of this class with the values from the given DataFormItem.
	''' </summary>
	''' <param name="dfi"></param>
	''' <remarks></remarks>
	Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

		Dim value As Object = Nothing
		Dim v As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim str As String = Nothing
		Dim guidValue As System.Guid = Nothing
		Dim boolValue As Boolean = Nothing

		' Each field is assigned only when TryGetValueForPropertyAssignment returns True. A name
		' missing from dfi leaves the property untouched: Nothing on a fresh object, the old value
		' on a reused one. The scratch variable is reset first so each lookup starts from the same
		' default.
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTION", str) Then Me.FINANCIALINSTITUTION = str
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BRANCHNAME", str) Then Me.BRANCHNAME = str
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("ROUTINGNUMBER", str) Then Me.ROUTINGNUMBER = str
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("ISSPONSORINGINSTITUTION", boolValue) Then Me.ISSPONSORINGINSTITUTION = boolValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("ACCOUNTNAME", str) Then Me.ACCOUNTNAME = str
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("ACCOUNTNUMBER", str) Then Me.ACCOUNTNUMBER = str
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("USERNUMBER", str) Then Me.USERNUMBER = str
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", str) Then Me.ADDRESSBLOCK = str
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("CITY", str) Then Me.CITY = str
		guidValue = System.Guid.Empty
		' STATEID and COUNTRYID are read through a plain Guid and widened to Nullable(Of Guid)
		' only when the lookup succeeds.
		If dfi.TryGetValueForPropertyAssignment("STATEID", guidValue) Then Me.STATEID = guidValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("POSTCODE", str) Then Me.POSTCODE = str
		guidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then Me.COUNTRYID = guidValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("PHONENUMBER", str) Then Me.PHONENUMBER = str
	End Sub

	''' <summary>
	''' Constructs DataFormItem from the assigned edit form data.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' A fresh item is built on each call, so repeated saves never share state with an earlier
		' result.
		Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
		Dim value As Object = Nothing
		' Assigning to the Object variable boxes each value, and a Nullable with no value boxes to
		' Nothing. An unset ISSPONSORINGINSTITUTION, STATEID or COUNTRYID therefore reaches
		' SetValueIfNotNull the same way as an unset String, while False or a set Guid reaches it
		' as a real value.
		value = Me.FINANCIALINSTITUTION
		dfi.SetValueIfNotNull("FINANCIALINSTITUTION", value)
		value = Me.BRANCHNAME
		dfi.SetValueIfNotNull("BRANCHNAME", value)
		value = Me.ROUTINGNUMBER
		dfi.SetValueIfNotNull("ROUTINGNUMBER", value)
		value = Me.ISSPONSORINGINSTITUTION
		dfi.SetValueIfNotNull("ISSPONSORINGINSTITUTION", value)
		value = Me.ACCOUNTNAME
		dfi.SetValueIfNotNull("ACCOUNTNAME", value)
		value = Me.ACCOUNTNUMBER
		dfi.SetValueIfNotNull("ACCOUNTNUMBER", value)
		value = Me.USERNUMBER
		dfi.SetValueIfNotNull("USERNUMBER", value)
		value = Me.ADDRESSBLOCK
		dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
		value = Me.CITY
		dfi.SetValueIfNotNull("CITY", value)
		value = Me.STATEID
		dfi.SetValueIfNotNull("STATEID", value)
		value = Me.POSTCODE
		dfi.SetValueIfNotNull("POSTCODE", value)
		value = Me.COUNTRYID
		dfi.SetValueIfNotNull("COUNTRYID", value)
		value = Me.PHONENUMBER
		dfi.SetValueIfNotNull("PHONENUMBER", value)
		Return dfi
	End Function

	''' <summary>
	''' Lets base-class code that holds an item fill this object through the same SetValues path the
	''' constructors use.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub
End Class
End Namespace
