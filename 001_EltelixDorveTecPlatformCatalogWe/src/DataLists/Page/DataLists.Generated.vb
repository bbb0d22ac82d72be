Namespace DataLists.Page
''' <summary>Datalist that returns a list of process entities associated with tasks that have been added to the associated page</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class PageDefinitionTaskReferencesListRow

	''' <summary>
	''' Each instance holds one returned row of this list. The Friend constructor fills the fields
	''' by position, so the order of the values there, not the order of the fields here, decides
	''' which value lands where.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the task id</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	''' <summary>
	''' This class is Serializable, so private field names like this one are part of its serialized
	''' form. Renaming a field changes what earlier serialized rows contain.
	''' </summary>
	Private _NAME As String
	''' <summary>the task name</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the task description</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _FUNCTIONALAREANAME As String
	''' <summary>the name of the functional area that the task belongs to</summary>
	Public Property FUNCTIONALAREANAME() As String
		Get
			Return _FUNCTIONALAREANAME
		End Get
		Set(ByVal value As String)
			_FUNCTIONALAREANAME = value
		End Set
	End Property

	Private _TASKGROUP As String
	''' <summary>the title of the group this task belongs to</summary>
	Public Property TASKGROUP() As String
		Get
			Return _TASKGROUP
		End Get
		Set(ByVal value As String)
			_TASKGROUP = value
		End Set
	End Property

	Private _SEQUENCE As Integer
	''' <summary>the sequence number, a lower value would mean a higher position</summary>
	Public Property SEQUENCE() As Integer
		Get
			Return _SEQUENCE
		End Get
		Set(ByVal value As Integer)
			_SEQUENCE = value
		End Set
	End Property

	Private _FUNCTIONALAREAID As System.Guid
	''' <summary>the id of the functional area</summary>
	Public Property FUNCTIONALAREAID() As System.Guid
		Get
			Return _FUNCTIONALAREAID
		End Get
		Set(ByVal value As System.Guid)
			_FUNCTIONALAREAID = value
		End Set
	End Property

	Private _TASKIMAGEKEY As String
	''' <summary>the key that maps to the image to be rendered next to the task name when displayed in navigation or the entity provider</summary>
	Public Property TASKIMAGEKEY() As String
		Get
			Return _TASKIMAGEKEY
		End Get
		Set(ByVal value As String)
			_TASKIMAGEKEY = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		' Leaves every field at its type default. Nothing checks that a row built this way matches
		' any service result.
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' Validation runs before any field is assigned, so a mismatched array is reported against
		' this list's SpecId. The number passed equals the highest index read below (7, for
		' indices 0 through 7). Keep the two in step when a column is added or dropped.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, PageDefinitionTaskReferencesList.SpecId)
		' Guid, Integer and Boolean columns go through DataListUtility conversions. Text columns
		' are stored exactly as received, including Nothing.
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._NAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._FUNCTIONALAREANAME = dataListRowValues(3)
		Me._TASKGROUP = dataListRowValues(4)
		' SEQUENCE is the only numeric column here. It is converted from text rather than stored
		' as a string, so sorting by it is numeric.
		Me._SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
		Me._FUNCTIONALAREAID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
		' The last value is kept as TASKIMAGEKEY. The record operation task row has the same
		' layout but names this field IMAGEKEY.
		Me._TASKIMAGEKEY = dataListRowValues(7)
	End Sub

End Class

''' <summary>list of the expression forms that apply to this page or page-derived type</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PagePageExpressionFormsList

	''' <summary>
	''' Identifies this data list to the service. CreateRequest and the row constructor's column
	''' check both read it, so requests and column-count errors all refer to this one list.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>list of the expression forms that apply to this page or page-derived type</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' Turns one array of returned values into a typed row through the Friend constructor.
	''' </summary>
	Private Shared Function CreateListRow(ByVal rowValues() As String) As PagePageExpressionFormsListRow
		Return New PagePageExpressionFormsListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request comes back bound only to this list's SpecId. The caller sets ContextRecordID
		' and any other settings before passing it to GetRows.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As PagePageExpressionFormsListRow()

		' Empty strings are rejected as well as Nothing. The check runs before any request is
		' built, so neither case reaches the service.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Must be set before the call. The overload taking a request sends it as given and
		' performs no record id check of its own.
		request.ContextRecordID = recordID

		' Delegates to the request overload so both entry points fetch and convert rows the same
		' way.
		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As PagePageExpressionFormsListRow()
		' This method adds no check of its own, so a request built by the caller is passed on
		' without a ContextRecordID test.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of PagePageExpressionFormsListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of PagePageExpressionFormsListRow) = AddressOf CreateListRow
End Class

''' <summary>list of the expression forms that apply to this page or page-derived type</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class PagePageExpressionFormsListRow

	''' <summary>
	''' Fields are filled by position from the returned values: ID, FORMNAME, DESCRIPTION, then
	''' RECORDTYPE.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the system id of the expression form</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	Private _FORMNAME As String
	''' <summary>the name of the form</summary>
	Public Property FORMNAME() As String
		Get
			Return _FORMNAME
		End Get
		Set(ByVal value As String)
			_FORMNAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the description of the form</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _RECORDTYPE As String
	''' <summary>the name of the record type of the page</summary>
	Public Property RECORDTYPE() As String
		Get
			Return _RECORDTYPE
		End Get
		Set(ByVal value As String)
			_RECORDTYPE = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		' Leaves every field at its type default, with no link to a service result.
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (3, for indices 0 through 3).
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, PagePageExpressionFormsList.SpecId)
		' ID is the only converted column. The three text columns are stored as received.
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._FORMNAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._RECORDTYPE = dataListRowValues(3)
	End Sub

End Class

End Namespace

Namespace DataLists.QueryView
''' <summary>Data list which returns the column definitions for each column that a query view supports.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueryViewOutputList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in
	''' QueryViewOutputListRow.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Data list which returns the column definitions for each column that a query view supports.</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As QueryViewOutputListRow
		Return New QueryViewOutputListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. ContextRecordID and other settings are
		' left for the caller.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As QueryViewOutputListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' The request overload does not check this value, so it has to be set here first.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As QueryViewOutputListRow()
		' Rows are converted by the row type's Friend constructor. This overload does not test
		' ContextRecordID.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of QueryViewOutputListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of QueryViewOutputListRow) = AddressOf CreateListRow
End Class

''' <summary>Data list which returns the column definitions for each column that a query view supports.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class QueryViewOutputListRow

	''' <summary>
	''' Unlike the other rows in this file, this one has no ID column. Index 0 is the column name.
	''' </summary>
	Private _NAME As String
	''' <summary>the name of the column</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _CAPTION As String
	''' <summary>the caption of the column</summary>
	Public Property CAPTION() As String
		Get
			Return _CAPTION
		End Get
		Set(ByVal value As String)
			_CAPTION = value
		End Set
	End Property

	Private _DATATYPE As String
	''' <summary>the data type of the column</summary>
	Public Property DATATYPE() As String
		Get
			Return _DATATYPE
		End Get
		Set(ByVal value As String)
			_DATATYPE = value
		End Set
	End Property

	Private _ISDEFAULTOUTPUT As Boolean
	''' <summary>logic flag indicating if the column is returned in the telerik grid by default</summary>
	Public Property ISDEFAULTOUTPUT() As Boolean
		Get
			Return _ISDEFAULTOUTPUT
		End Get
		Set(ByVal value As Boolean)
			_ISDEFAULTOUTPUT = value
		End Set
	End Property

	Private _HIDDEN As Boolean
	''' <summary>logic flag indicating if the column is returned in the telerik grid hidden from the user</summary>
	Public Property HIDDEN() As Boolean
		Get
			Return _HIDDEN
		End Get
		Set(ByVal value As Boolean)
			_HIDDEN = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (4, for indices 0 through 4).
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, QueryViewOutputList.SpecId)
		Me._NAME = dataListRowValues(0)
		Me._CAPTION = dataListRowValues(1)
		Me._DATATYPE = dataListRowValues(2)
		' ISDEFAULTOUTPUT and HIDDEN come from separate values and are converted independently. A
		' column can have either flag, both or neither.
		Me._ISDEFAULTOUTPUT = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
		Me._HIDDEN = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
	End Sub

End Class

End Namespace

Namespace DataLists.RecordOperation
''' <summary>Datalist that returns a list of pages associated with this record operation. </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordOperationPageReferencesList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in its row type.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Datalist that returns a list of pages associated with this record operation. </summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As RecordOperationPageReferencesListRow
		Return New RecordOperationPageReferencesListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. The caller fills ContextRecordID before
		' calling GetRows.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordOperationPageReferencesListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Must be set here because the request overload does not check it.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordOperationPageReferencesListRow()
		' This overload adds no ContextRecordID check, so a caller-built request is passed on as
		' it stands.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RecordOperationPageReferencesListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordOperationPageReferencesListRow) = AddressOf CreateListRow
End Class

''' <summary>Datalist that returns a list of pages associated with this record operation. </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class RecordOperationPageReferencesListRow

	''' <summary>
	''' Fields are filled by position: ID, NAME, DESCRIPTION, RECORDTYPE, then IMAGEKEY.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the page id</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	Private _NAME As String
	''' <summary>the name of the page</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the page description</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _RECORDTYPE As String
	''' <summary>the page record type</summary>
	Public Property RECORDTYPE() As String
		Get
			Return _RECORDTYPE
		End Get
		Set(ByVal value As String)
			_RECORDTYPE = value
		End Set
	End Property

	Private _IMAGEKEY As String
	''' <summary>the page image key</summary>
	Public Property IMAGEKEY() As String
		Get
			Return _IMAGEKEY
		End Get
		Set(ByVal value As String)
			_IMAGEKEY = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (4, for indices 0 through 4).
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, RecordOperationPageReferencesList.SpecId)
		' Only ID is converted. The other four values are stored as received text.
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._NAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._RECORDTYPE = dataListRowValues(3)
		Me._IMAGEKEY = dataListRowValues(4)
	End Sub

End Class

''' <summary>Datalist that returns a list of process entities associated with tasks referenced in the record operation.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordOperationTaskReferencesList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in its row type.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Datalist that returns a list of process entities associated with tasks referenced in the record operation.</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As RecordOperationTaskReferencesListRow
		Return New RecordOperationTaskReferencesListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. The caller sets ContextRecordID and any
		' other settings.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordOperationTaskReferencesListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Must be set before delegating, since the request overload does not check it.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordOperationTaskReferencesListRow()
		' This overload performs no ContextRecordID check of its own.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RecordOperationTaskReferencesListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordOperationTaskReferencesListRow) = AddressOf CreateListRow
End Class

''' <summary>Datalist that returns a list of process entities associated with tasks referenced in the record operation.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class RecordOperationTaskReferencesListRow

	''' <summary>
	''' This row has the same column layout as PageDefinitionTaskReferencesListRow. Code that copies
	''' between the two must map TASKIMAGEKEY to IMAGEKEY by hand.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the task id</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	Private _NAME As String
	''' <summary>the task name</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the task description</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _FUNCTIONALAREANAME As String
	''' <summary>the name of the functional area that the task belongs to</summary>
	Public Property FUNCTIONALAREANAME() As String
		Get
			Return _FUNCTIONALAREANAME
		End Get
		Set(ByVal value As String)
			_FUNCTIONALAREANAME = value
		End Set
	End Property

	Private _TASKGROUP As String
	''' <summary>the title of the group this task belongs to</summary>
	Public Property TASKGROUP() As String
		Get
			Return _TASKGROUP
		End Get
		Set(ByVal value As String)
			_TASKGROUP = value
		End Set
	End Property

	Private _SEQUENCE As Integer
	''' <summary>the sequence number, a lower value would mean a higher position</summary>
	Public Property SEQUENCE() As Integer
		Get
			Return _SEQUENCE
		End Get
		Set(ByVal value As Integer)
			_SEQUENCE = value
		End Set
	End Property

	Private _FUNCTIONALAREAID As System.Guid
	''' <summary>the id of the functional area</summary>
	Public Property FUNCTIONALAREAID() As System.Guid
		Get
			Return _FUNCTIONALAREAID
		End Get
		Set(ByVal value As System.Guid)
			_FUNCTIONALAREAID = value
		End Set
	End Property

	Private _IMAGEKEY As String
	''' <summary>the key that maps to the image to be rendered next to the task name when displayed in navigation or the entity provider</summary>
	Public Property IMAGEKEY() As String
		Get
			Return _IMAGEKEY
		End Get
		Set(ByVal value As String)
			_IMAGEKEY = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (7, for indices 0 through 7). Keep
		' the two in step when a column changes.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, RecordOperationTaskReferencesList.SpecId)
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._NAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._FUNCTIONALAREANAME = dataListRowValues(3)
		Me._TASKGROUP = dataListRowValues(4)
		' SEQUENCE is converted from text, so ordering by it is numeric.
		Me._SEQUENCE = DataListUtility.DataListStringValueToInt(dataListRowValues(5))
		Me._FUNCTIONALAREAID = DataListUtility.DataListStringValueToGuid(dataListRowValues(6))
		' Stored as IMAGEKEY here, though the page task row keeps the same position as
		' TASKIMAGEKEY.
		Me._IMAGEKEY = dataListRowValues(7)
	End Sub

End Class

End Namespace

Namespace DataLists.RecordType
''' <summary>Datalist that returns a list of process entities with process entity definition record types that match the provided record's record type.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordTypeBusinessProcessesList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in its row type.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Datalist that returns a list of process entities with process entity definition record types that match the provided record's record type.</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As RecordTypeBusinessProcessesListRow
		Return New RecordTypeBusinessProcessesListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. The caller fills ContextRecordID.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeBusinessProcessesListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Set here because the request overload does not check it.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeBusinessProcessesListRow()
		' This overload adds no ContextRecordID check, so a caller-built request is passed on as
		' it stands.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RecordTypeBusinessProcessesListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordTypeBusinessProcessesListRow) = AddressOf CreateListRow
End Class

''' <summary>Datalist that returns a list of process entities with process entity definition record types that match the provided record's record type.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class RecordTypeBusinessProcessesListRow

	''' <summary>
	''' Fields are filled by position: ID, NAME, DESCRIPTION, AUTHOR, SECURITYUIFOLDER, then
	''' INSTALLED. The dashboard row uses the same layout.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the id of the process</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	Private _NAME As String
	''' <summary>the name of the process</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the process description</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _AUTHOR As String
	''' <summary>the process author</summary>
	Public Property AUTHOR() As String
		Get
			Return _AUTHOR
		End Get
		Set(ByVal value As String)
			_AUTHOR = value
		End Set
	End Property

	Private _SECURITYUIFOLDER As String
	''' <summary>The functional area which securing this direct executable will be secured through.  This is only visible to administrator type users.</summary>
	Public Property SECURITYUIFOLDER() As String
		Get
			Return _SECURITYUIFOLDER
		End Get
		Set(ByVal value As String)
			_SECURITYUIFOLDER = value
		End Set
	End Property

	Private _INSTALLED As Boolean
	''' <summary>logic flag stating if the process instance is installed to the database or it is just a definition</summary>
	Public Property INSTALLED() As Boolean
		Get
			Return _INSTALLED
		End Get
		Set(ByVal value As Boolean)
			_INSTALLED = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (5, for indices 0 through 5).
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, RecordTypeBusinessProcessesList.SpecId)
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._NAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._AUTHOR = dataListRowValues(3)
		Me._SECURITYUIFOLDER = dataListRowValues(4)
		' INSTALLED is the only Boolean column and is converted from text. The values before it,
		' except ID, stay as received strings.
		Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
	End Sub

End Class

''' <summary>Datalist that returns a list of dashboard instances of the provided record's record type.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordTypeDashboardsList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in its row type.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Datalist that returns a list of dashboard instances of the provided record's record type.</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As RecordTypeDashboardsListRow
		Return New RecordTypeDashboardsListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. The caller fills ContextRecordID.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeDashboardsListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Set here because the request overload does not check it.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeDashboardsListRow()
		' This overload performs no ContextRecordID check of its own.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RecordTypeDashboardsListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordTypeDashboardsListRow) = AddressOf CreateListRow
End Class

''' <summary>Datalist that returns a list of dashboard instances of the provided record's record type.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class RecordTypeDashboardsListRow

	''' <summary>
	''' Same positional layout as RecordTypeBusinessProcessesListRow: ID, NAME, DESCRIPTION, AUTHOR,
	''' SECURITYUIFOLDER, INSTALLED.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the id of the dashboard</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	Private _NAME As String
	''' <summary>the name of the dashboard</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the procedure description</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _AUTHOR As String
	''' <summary>the procedure author</summary>
	Public Property AUTHOR() As String
		Get
			Return _AUTHOR
		End Get
		Set(ByVal value As String)
			_AUTHOR = value
		End Set
	End Property

	Private _SECURITYUIFOLDER As String
	''' <summary>The functional area which securing this direct executable will be secured through.  This is only visible to administrator type users.</summary>
	Public Property SECURITYUIFOLDER() As String
		Get
			Return _SECURITYUIFOLDER
		End Get
		Set(ByVal value As String)
			_SECURITYUIFOLDER = value
		End Set
	End Property

	Private _INSTALLED As Boolean
	''' <summary>logic flag stating if the procedure object is installed to the database or it is just a definition</summary>
	Public Property INSTALLED() As Boolean
		Get
			Return _INSTALLED
		End Get
		Set(ByVal value As Boolean)
			_INSTALLED = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (5, for indices 0 through 5).
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, RecordTypeDashboardsList.SpecId)
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._NAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._AUTHOR = dataListRowValues(3)
		Me._SECURITYUIFOLDER = dataListRowValues(4)
		' Converted from text like the other Boolean columns in this file.
		Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
	End Sub

End Class

''' <summary>Datalist that returns a list of data forms that are associated with the record type of the provided record</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordTypeDataFormInstancesList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in its row type.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Datalist that returns a list of data forms that are associated with the record type of the provided record</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As RecordTypeDataFormInstancesListRow
		Return New RecordTypeDataFormInstancesListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. The caller fills ContextRecordID.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeDataFormInstancesListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Set here because the request overload does not check it.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeDataFormInstancesListRow()
		' This overload adds no ContextRecordID check, so a caller-built request is passed on as
		' it stands.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RecordTypeDataFormInstancesListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordTypeDataFormInstancesListRow) = AddressOf CreateListRow
End Class

''' <summary>Datalist that returns a list of data forms that are associated with the record type of the provided record</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.SerializableAttribute()> _
Public NotInheritable Class RecordTypeDataFormInstancesListRow

	''' <summary>
	''' Fields are filled by position: ID, NAME, DESCRIPTION, AUTHOR, MODENAME,
	''' IMPLEMENTATIONTYPENAME, SECURITYUIFOLDER, then INSTALLED.
	''' </summary>
	Private _ID As System.Guid
	''' <summary>the id of the data form</summary>
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property

	Private _NAME As String
	''' <summary>the name of the data form instance</summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property

	Private _DESCRIPTION As String
	''' <summary>the data form description</summary>
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property

	Private _AUTHOR As String
	''' <summary>the procedure author</summary>
	Public Property AUTHOR() As String
		Get
			Return _AUTHOR
		End Get
		Set(ByVal value As String)
			_AUTHOR = value
		End Set
	End Property

	Private _MODENAME As String
	''' <summary>the data form mode</summary>
	Public Property MODENAME() As String
		Get
			Return _MODENAME
		End Get
		Set(ByVal value As String)
			_MODENAME = value
		End Set
	End Property

	Private _IMPLEMENTATIONTYPENAME As String
	''' <summary>
	''' Filled from index 5, between MODENAME and SECURITYUIFOLDER, and stored as received text.
	''' </summary>
	Public Property IMPLEMENTATIONTYPENAME() As String
		Get
			Return _IMPLEMENTATIONTYPENAME
		End Get
		Set(ByVal value As String)
			_IMPLEMENTATIONTYPENAME = value
		End Set
	End Property

	Private _SECURITYUIFOLDER As String
	''' <summary>The functional area which securing this direct executable will be secured through.  This is only visible to administrator type users.</summary>
	Public Property SECURITYUIFOLDER() As String
		Get
			Return _SECURITYUIFOLDER
		End Get
		Set(ByVal value As String)
			_SECURITYUIFOLDER = value
		End Set
	End Property

	Private _INSTALLED As Boolean
	''' <summary>logic flag stating if the procedure object is installed to the database or it is just a definition</summary>
	Public Property INSTALLED() As Boolean
		Get
			Return _INSTALLED
		End Get
		Set(ByVal value As Boolean)
			_INSTALLED = value
		End Set
	End Property

	''' <summary>Creates a new instance of the list row type</summary>
	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>Constructs a list row from the specified array of string values. Throws an exception if the array size does not match.</summary>
	Friend Sub New(ByVal dataListRowValues() As String)
		MyBase.New
		' The number passed equals the highest index read below (7, for indices 0 through 7). Keep
		' the two in step when a column changes.
		Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, RecordTypeDataFormInstancesList.SpecId)
		' ID and INSTALLED are the only converted columns. The six values between them are stored
		' as received.
		Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		Me._NAME = dataListRowValues(1)
		Me._DESCRIPTION = dataListRowValues(2)
		Me._AUTHOR = dataListRowValues(3)
		Me._MODENAME = dataListRowValues(4)
		Me._IMPLEMENTATIONTYPENAME = dataListRowValues(5)
		Me._SECURITYUIFOLDER = dataListRowValues(6)
		Me._INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
	End Sub

End Class

#If False Then ' RecordTypeDataListList is built from RecordType/RecordTypeDataListList.vb
''' <summary>Datalist that returns a list of data lists that are associated with the record type of the provided record</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordTypeDataListList

	''' <summary>
	''' Identifies this data list to the service and to the column-count check in its row type.
	''' </summary>
	Private Shared ReadOnly _specId As System.Guid
	''' <summary>Datalist that returns a list of data lists that are associated with the record type of the provided record</summary>
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Private so the class cannot be instantiated. Every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	Private Shared Function CreateListRow(ByVal rowValues() As String) As RecordTypeDataListListRow
		Return New RecordTypeDataListListRow(rowValues)
	End Function

	''' <summary>Creates a data list request for this data list that can be modified and then passed to the GetRows method.</summary>
	Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
		' The request is bound only to this list's SpecId. The caller fills ContextRecordID and
		' any other settings.
		Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	''' <summary>Retrieves rows from the list based on the provided ContextRecordId. Throws an ArgumentException if the recordID parameter is null.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RecordTypeDataListListRow()

		' Empty strings are rejected as well as Nothing, before any request is built.
		If String.IsNullOrEmpty(recordID) Then _
			Throw New ArgumentException("recordID is required for this datalist.", "recordID")

		' load the request using the provided record id
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
		' Set here because the request overload does not check it.
		request.ContextRecordID = recordID

		Return GetRows(provider, request)
	End Function

	''' <summary>Retrieves the rows from the list.</summary>
	Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As RecordTypeDataListListRow()
		' This overload performs no ContextRecordID check of its own, so a caller-built request is
		' passed on as it stands.
		Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of RecordTypeDataListListRow)(provider, _rowFactoryDelegate, request)
	End Function

	''' <summary>Prototype for the create row method.</summary>
	Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of RecordTypeDataListListRow)
End Class
#End If

End Namespace
