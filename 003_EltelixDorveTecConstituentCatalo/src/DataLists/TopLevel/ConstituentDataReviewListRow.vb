#If Not PocketPC Then
Imports System.Collections.Generic
#End If
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Security
Namespace DataLists.TopLevel
	''' <summary>
	''' Row data returned by the <see cref="ConstituentDataReviewList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewListRow
		''' <summary>
		''' Initializes an empty instance of the <see cref="ConstituentDataReviewListRow"/> class.
		''' </summary>
		Public Sub New()
			'Does Nothing.
		End Sub
		
		''' <summary>
		''' Initializes an instance of the <see cref="ConstituentDataReviewListRow"/> class from
		'''   a raw string array containing data returned by the server.
		''' </summary>
		''' <param name="dataListRowValues">Array of raw data.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			' The count passed is the last index read below (0 through 14, so fifteen values), not
			' the number of values. Keep it in step with the reads when a column is added or
			' removed.
			DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, ConstituentDataReviewList.SpecId)
			' Values are taken by position, so this order must match the column order the list
			' returns.
			_RECORDID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_AUDITID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_VIEWFORMID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
			_VIEWCONTEXTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
			_CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(4))
			_CONSTITUENTNAME = dataListRowValues(5)
			_TYPE = dataListRowValues(6)
			_ENTEREDBY = dataListRowValues(7)
			' Only the Guid, date and Boolean columns are converted. The other columns are stored
			' as the raw strings the server sent.
			_CHANGEDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
			_EDITTYPE = dataListRowValues(9)
			_DISPLAY = dataListRowValues(10)
			_LASTCHANGE = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
			_ROWEXISTS = DataListUtility.DataListStringValueToBool(dataListRowValues(12))
			_ROLLBACKTODATE = DataListUtility.DataListStringValueToDate(dataListRowValues(13))
			_ROLLBACKREASON = dataListRowValues(14)
		End Sub
		
		''' <summary>
		''' Unique identifier of the record in Constituent Data Review.
		''' </summary>
		Public Property RECORDID() As System.Guid
			Get
				Return _RECORDID
			End Get
			Set(ByVal Value As System.Guid)
				_RECORDID = Value
			End Set
		End Property
		Private _RECORDID As System.Guid
		
		''' <summary>
		''' Unique identifier of the audit record.
		''' </summary>
		Public Property AUDITID() As System.Guid
			Get
				Return _AUDITID
			End Get
			Set(ByVal Value As System.Guid)
				_AUDITID = Value
			End Set
		End Property
		Private _AUDITID As System.Guid
		
		''' <summary>
		''' View form used in Constituent Data Review. This is the underlying form of the view.
		''' </summary>
		Public Property VIEWFORMID() As System.Guid
			Get
				Return _VIEWFORMID
			End Get
			Set(ByVal Value As System.Guid)
				_VIEWFORMID = Value
			End Set
		End Property
		Private _VIEWFORMID As System.Guid
		
		''' <summary>
		''' View context of the audit record.
		''' </summary>
		Public Property VIEWCONTEXTID() As System.Guid
			Get
				Return _VIEWCONTEXTID
			End Get
			Set(ByVal Value As System.Guid)
				_VIEWCONTEXTID = Value
			End Set
		End Property
		Private _VIEWCONTEXTID As System.Guid
		
		''' <summary>
		''' Unique identifier of the constituent associated with the changed data.
		''' </summary>
		Public Property CONSTITUENTID() As System.Guid
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal Value As System.Guid)
				_CONSTITUENTID = Value
			End Set
		End Property
		Private _CONSTITUENTID As System.Guid
		
		''' <summary>
		''' Formatted name of the constituent associated with the change data.
		''' </summary>
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal Value As String)
				_CONSTITUENTNAME = Value
			End Set
		End Property
		Private _CONSTITUENTNAME As String
		
		''' <summary>
		''' Either entity or view type. An entity type is used when the edit is not associated with a view, 
		'''   otherwise the view type is used.
		''' </summary>
		Public Property TYPE() As String
			Get
				Return _TYPE
			End Get
			Set(ByVal Value As String)
				_TYPE = Value
			End Set
		End Property
		Private _TYPE As String
		
		''' <summary>
		''' Name of backoffice user that made the edit.
		''' </summary>
		Public Property ENTEREDBY() As String
			Get
				Return _ENTEREDBY
			End Get
			Set(ByVal Value As String)
				_ENTEREDBY = Value
			End Set
		End Property
		Private _ENTEREDBY As String
		
		''' <summary>
		''' Date and time of the current edit. This time is relative to the Timezone selected in user 
		'''   preferences.
		''' </summary>
		Public Property CHANGEDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _CHANGEDATE
			End Get
			Set(ByVal Value As System.Nullable(Of System.DateTime))
				_CHANGEDATE = Value
			End Set
		End Property
		Private _CHANGEDATE As System.Nullable(Of System.DateTime)
		
		''' <summary>
		''' Last registered change for a constituent.
		''' </summary>
		Public Property EDITTYPE() As String
			Get
				Return _EDITTYPE
			End Get
			Set(ByVal Value As String)
				_EDITTYPE = Value
			End Set
		End Property
		Private _EDITTYPE As String
		
		''' <summary>
		''' Changed data type. Both entities and views that contain one or more changes are listed.
		''' </summary>
		Public Property DISPLAY() As String
			Get
				Return _DISPLAY
			End Get
			Set(ByVal Value As String)
				_DISPLAY = Value
			End Set
		End Property
		Private _DISPLAY As String
		
		''' <summary>
		''' A flag that indicates if the audit record represents the very first entity or view change.
		''' </summary>
		Public Property LASTCHANGE() As Boolean
			Get
				Return _LASTCHANGE
			End Get
			Set(ByVal Value As Boolean)
				_LASTCHANGE = Value
			End Set
		End Property
		Private _LASTCHANGE As Boolean
		
		''' <summary>
		''' Standard property identifier
		''' </summary>
		Public Property ROWEXISTS() As Boolean
			Get
				Return _ROWEXISTS
			End Get
			Set(ByVal Value As Boolean)
				_ROWEXISTS = Value
			End Set
		End Property
		Private _ROWEXISTS As Boolean
		
		''' <summary>
		''' Stores the specific date to which a particular constituent record is restored.
		''' </summary>
		Public Property ROLLBACKTODATE() As System.Nullable(Of System.DateTime)
			Get
				Return _ROLLBACKTODATE
			End Get
			Set(ByVal Value As System.Nullable(Of System.DateTime))
				_ROLLBACKTODATE = Value
			End Set
		End Property
		Private _ROLLBACKTODATE As System.Nullable(Of System.DateTime)
		
		''' <summary>
		''' The reason for restoring the record to a particular date.
		''' </summary>
		Public Property ROLLBACKREASON() As String
			Get
				Return _ROLLBACKREASON
			End Get
			Set(ByVal Value As String)
				_ROLLBACKREASON = Value
			End Set
		End Property
		Private _ROLLBACKREASON As String
		
	End Class
	''' <summary>
	''' Filter that applies to the <see cref="ConstituentDataReviewList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewListFilterData
		''' <summary>
		''' Type of contact information: Email, Address or Phone
		''' </summary>
		Public Property TYPECODEID() As ConstituentDataReviewListFilterData.TYPECODEIDVALUES
			Get
				Return _TYPECODEID
			End Get
			Set(ByVal Value As ConstituentDataReviewListFilterData.TYPECODEIDVALUES)
				_TYPECODEID = Value
			End Set
		End Property
		''' <summary>
		''' An enum is never Nothing. An unset filter holds 0, which matches no member of
		''' TYPECODEIDVALUES, and that 0 is still passed to SetValueIfNotNull.
		''' </summary>
		Private _TYPECODEID As ConstituentDataReviewListFilterData.TYPECODEIDVALUES
		
		''' <summary>
		''' User name
		''' </summary>
		Public Property CHANGEAGENT() As String
			Get
				Return _CHANGEAGENT
			End Get
			Set(ByVal Value As String)
				_CHANGEAGENT = Value
			End Set
		End Property
		Private _CHANGEAGENT As String
		
		''' <summary>
		''' A pre-determined date range within which the desired changes were made
		''' </summary>
		Public Property DATERANGE() As ConstituentDataReviewListFilterData.DATERANGEVALUES
			Get
				Return _DATERANGE
			End Get
			Set(ByVal Value As ConstituentDataReviewListFilterData.DATERANGEVALUES)
				_DATERANGE = Value
			End Set
		End Property
		''' <summary>
		''' A new filter starts at Last_7_Days rather than 0 (Specific_Dates). To widen the range,
		''' set another member such as All_Dates.
		''' </summary>
		Private _DATERANGE As ConstituentDataReviewListFilterData.DATERANGEVALUES = ConstituentDataReviewListFilterData.DATERANGEVALUES.Last_7_Days
		
		''' <summary>
		''' A flag that specifies whether to include the audit records that have no changes
		''' </summary>
		Public Property INCLUDEUNASSIGNED() As System.Nullable(Of Boolean)
			Get
				Return _INCLUDEUNASSIGNED
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_INCLUDEUNASSIGNED = Value
			End Set
		End Property
		''' <summary>
		''' Left at Nothing, this value boxes to Nothing when the filter is built, as do the other
		''' nullable values below.
		''' </summary>
		Private _INCLUDEUNASSIGNED As System.Nullable(Of Boolean)
		
		''' <summary>
		''' Beginning date of a custom date range
		''' </summary>
		Public Property STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _STARTDATE
			End Get
			Set(ByVal Value As System.Nullable(Of System.DateTime))
				_STARTDATE = Value
			End Set
		End Property
		Private _STARTDATE As System.Nullable(Of System.DateTime)
		
		''' <summary>
		''' End date of a custom date range
		''' </summary>
		Public Property ENDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _ENDDATE
			End Get
			Set(ByVal Value As System.Nullable(Of System.DateTime))
				_ENDDATE = Value
			End Set
		End Property
		Private _ENDDATE As System.Nullable(Of System.DateTime)
		
		''' <summary>
		''' Record identifier
		''' </summary>
		Public Property RECORDID() As System.Nullable(Of System.Guid)
			Get
				Return _RECORDID
			End Get
			Set(ByVal Value As System.Nullable(Of System.Guid))
				_RECORDID = Value
			End Set
		End Property
		Private _RECORDID As System.Nullable(Of System.Guid)
		
		''' <summary>
		''' Builds a data form item using entity attributes to represent the runtime parameters.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As DataFormItem = New DataFormItem
			Dim value As Object = Nothing
			' Assigning to Object boxes the value. A Nullable with no value becomes Nothing, but
			' an enum always gives a value, so TYPECODEID and DATERANGE are always passed on.
			value = Me.TYPECODEID
			item.SetValueIfNotNull("TYPECODEID", value)
			value = Me.CHANGEAGENT
			item.SetValueIfNotNull("CHANGEAGENT", value)
			value = Me.DATERANGE
			item.SetValueIfNotNull("DATERANGE", value)
			value = Me.INCLUDEUNASSIGNED
			item.SetValueIfNotNull("INCLUDEUNASSIGNED", value)
			value = Me.STARTDATE
			item.SetValueIfNotNull("STARTDATE", value)
			value = Me.ENDDATE
			item.SetValueIfNotNull("ENDDATE", value)
			value = Me.RECORDID
			item.SetValueIfNotNull("RECORDID", value)
			' With no values set, Nothing is returned. The request then carries no parameters, the
			' same as passing no filter.
			If ((item.Values Is Nothing) OrElse (item.Values.Count = 0)) Then
				Return Nothing
			End If
			Return item
		End Function
		''' <summary>
		''' Type of contact information: Email, Address or Phone
		''' </summary>
		Public Enum TYPECODEIDVALUES
			''' <summary>
			''' Numbering starts at 1, so the default 0 of an unset TYPECODEID property is not one
			''' of these members.
			''' </summary>
			Email = 1
			Address = 2
			Phone = 3
		End Enum
		''' <summary>
		''' A pre-determined date range within which the desired changes were made
		''' </summary>
		Public Enum DATERANGEVALUES
			''' <summary>
			''' These numbers are sent to the server as they stand and are not contiguous; for
			''' example This_Week is 19. Keep each value as it is when reordering or adding members.
			''' </summary>
			Specific_Dates = 0
			Today = 1
			Last_7_Days = 3
			Last_30_Days = 5
			This_Week = 19
			This_Month = 6
			Last_Month = 7
			Last_12_Months = 9
			All_Dates = 10
		End Enum
	End Class
End Namespace
