' Loads the correspondence email output data list, in which each row pairs a constituent's Guid
' with addressing and contact text, and selects it through a filter. GetRows with a filter creates
' a request from the provider and SpecId and sets its parameters from the filter. It then
' delegates to the request overload, which passes the shared row factory to
' DataListServices.GetListRows. The factory calls the Friend row constructor, which checks the
' column count and then reads thirteen positions: the first is a Guid and the rest are strings.
' The filter offers nine optional values, three of which start at False.
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceEmailOutputList
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceEmailOutputList
		''' <summary>
		''' Built once from CreateListRow. GetListRows receives it as the way to turn each returned
		''' string array into a CorrespondenceEmailOutputListRow through the Friend constructor.
		''' </summary>
		Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of TopLevel.CorrespondenceEmailOutputListRow) = AddressOf CreateListRow
		''' <exclude/>
		Private Sub New()

		End Sub
		''' <exclude/>
		Shared ReadOnly _specId As Global.System.Guid

		'final spec guid - do not change
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				' Shared by CreateRequest and by the row constructor's column check, so requests
				' and row validation refer to the same list spec.
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Maps one string array to one row; it exists so the Friend constructor can be reached
		''' through a delegate.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As TopLevel.CorrespondenceEmailOutputListRow
			Return New TopLevel.CorrespondenceEmailOutputListRow(rowValues)
		End Function
		''' <exclude/>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' A public entry point for callers who want to shape the request themselves before
			' handing it to the request overload of GetRows.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		''' <summary>
		''' Returns a collection of rows for the list.
		''' </summary>
		''' <param name="provider">The service provider.</param>
		''' <param name="filter">The filter.</param>
		Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As TopLevel.CorrespondenceEmailOutputListFilterData) As TopLevel.CorrespondenceEmailOutputListRow()
			' With a Nothing filter, Parameters keeps whatever CreateRequest set. Otherwise
			' Parameters is replaced by the filter's item, which may itself be Nothing when no
			' value was set.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			If filter IsNot Nothing Then
				request.Parameters = filter.BuildDataFormItemForFilter()
			End If
			Return GetRows(provider, request)
		End Function
		''' <exclude/>
		Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As TopLevel.CorrespondenceEmailOutputListRow()
			' All fetching and row building is delegated to GetListRows with the shared factory;
			' the request is passed through unchanged.
			Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of TopLevel.CorrespondenceEmailOutputListRow)(provider, _rowFactoryDelegate, request)
		End Function
	End Class
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceEmailOutputListRow
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class CorrespondenceEmailOutputListRow
		''' <summary>
		''' Filled from position 0, converted from text by DataListUtility's Guid conversion.
		''' </summary>
		Private _CONSTITUENTID As Global.System.Guid
		Public Property CONSTITUENTID() As Global.System.Guid
			Get
				Return _CONSTITUENTID
			End Get
			Set(ByVal value As Global.System.Guid)
				_CONSTITUENTID = value
			End Set
		End Property
		''' <summary>
		''' This field and the eleven after it come from positions 1 through 12 as unconverted
		''' strings, in the order the constructor assigns them.
		''' </summary>
		Private _CONSTITUENTNAME As String
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property
		Private _ADDRESSEE As String
		Public Property ADDRESSEE() As String
			Get
				Return _ADDRESSEE
			End Get
			Set(ByVal value As String)
				_ADDRESSEE = value
			End Set
		End Property
		Private _SALUTATION As String
		Public Property SALUTATION() As String
			Get
				Return _SALUTATION
			End Get
			Set(ByVal value As String)
				_SALUTATION = value
			End Set
		End Property
		Private _NICKNAME As String
		Public Property NICKNAME() As String
			Get
				Return _NICKNAME
			End Get
			Set(ByVal value As String)
				_NICKNAME = value
			End Set
		End Property
		Private _CONTACT As String
		Public Property CONTACT() As String
			Get
				Return _CONTACT
			End Get
			Set(ByVal value As String)
				_CONTACT = value
			End Set
		End Property
		Private _POSITION As String
		Public Property POSITION() As String
			Get
				Return _POSITION
			End Get
			Set(ByVal value As String)
				_POSITION = value
			End Set
		End Property
		Private _NUMBER As String
		Public Property NUMBER() As String
			Get
				Return _NUMBER
			End Get
			Set(ByVal value As String)
				_NUMBER = value
			End Set
		End Property
		Private _EMAILADDRESS As String
		Public Property EMAILADDRESS() As String
			Get
				Return _EMAILADDRESS
			End Get
			Set(ByVal value As String)
				_EMAILADDRESS = value
			End Set
		End Property
		Private _WEBADDRESS As String
		Public Property WEBADDRESS() As String
			Get
				Return _WEBADDRESS
			End Get
			Set(ByVal value As String)
				_WEBADDRESS = value
			End Set
		End Property
		Private _SPOUSE As String
		Public Property SPOUSE() As String
			Get
				Return _SPOUSE
			End Get
			Set(ByVal value As String)
				_SPOUSE = value
			End Set
		End Property
		Private _PRIMARYEDUCATION As String
		Public Property PRIMARYEDUCATION() As String
			Get
				Return _PRIMARYEDUCATION
			End Get
			Set(ByVal value As String)
				_PRIMARYEDUCATION = value
			End Set
		End Property
		Private _PRIMARYBUSINESS As String
		Public Property PRIMARYBUSINESS() As String
			Get
				Return _PRIMARYBUSINESS
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS = value
			End Set
		End Property
		''' -------------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates a default instance; for use in generic constraints
		''' </summary>
		''' -------------------------------------------------------------------------------------------------
		Public Sub New()

		End Sub
		''' <exclude/>
		Friend Sub New(ByVal dataListRowValues As String())
			' The column check against this list's SpecId runs before any index is read. The
			' assignments below depend on each column's position, so their order must match the
			' list output.
			Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(12, dataListRowValues, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.CorrespondenceEmailOutputList.SpecId)
			' Position 0 is the only converted column in this row; every other position is copied
			' as text.
			_CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_CONSTITUENTNAME = dataListRowValues(1)
			_ADDRESSEE = dataListRowValues(2)
			_SALUTATION = dataListRowValues(3)
			_NICKNAME = dataListRowValues(4)
			_CONTACT = dataListRowValues(5)
			_POSITION = dataListRowValues(6)
			_NUMBER = dataListRowValues(7)
			_EMAILADDRESS = dataListRowValues(8)
			_WEBADDRESS = dataListRowValues(9)
			_SPOUSE = dataListRowValues(10)
			_PRIMARYEDUCATION = dataListRowValues(11)
			' Position 12 is the last index read. A row array shorter than this would fail on the
			' index, which is why the column check comes first.
			_PRIMARYBUSINESS = dataListRowValues(12)
		End Sub
	End Class
	''' -------------------------------------------------------------------------------------------------
	''' <summary>
	''' CorrespondenceEmailOutputListFilterData
	''' </summary>
	''' -------------------------------------------------------------------------------------------------
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.System.SerializableAttribute()> _
	Public NotInheritable Class CorrespondenceEmailOutputListFilterData
		''' <summary>
		''' Left without a value by default, so it boxes to Nothing in BuildDataFormItemForFilter
		''' unless the caller sets it.
		''' </summary>
		Private _SELECTIONID As Global.System.Nullable(Of Global.System.Guid)
		Public Property SELECTIONID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return _SELECTIONID
			End Get
			Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
				_SELECTIONID = value
			End Set
		End Property
		''' <summary>
		''' Starts at False rather than Nothing, so a new filter already offers a value for
		''' EXCLUDEMAIL; setting it to Nothing removes that default.
		''' </summary>
		Private _EXCLUDEMAIL As Global.System.Nullable(Of Boolean) = False
		Public Property EXCLUDEMAIL() As Global.System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEMAIL
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_EXCLUDEMAIL = value
			End Set
		End Property
		''' <summary>
		''' Same default as EXCLUDEMAIL: False until changed, and never Nothing unless set so
		''' explicitly.
		''' </summary>
		Private _EXCLUDEPHONE As Global.System.Nullable(Of Boolean) = False
		Public Property EXCLUDEPHONE() As Global.System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEPHONE
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_EXCLUDEPHONE = value
			End Set
		End Property
		''' <summary>
		''' Starts at False like the other two contact-channel flags; EXCLUDEDECEASED and
		''' EXCLUDEINACTIVE below have no default and begin as Nothing.
		''' </summary>
		Private _EXCLUDEEMAIL As Global.System.Nullable(Of Boolean) = False
		Public Property EXCLUDEEMAIL() As Global.System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEEMAIL
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_EXCLUDEEMAIL = value
			End Set
		End Property
		''' <summary>
		''' Optional Guid; with no value it boxes to Nothing when the filter is built.
		''' </summary>
		Private _OWNERID As Global.System.Nullable(Of Global.System.Guid)
		Public Property OWNERID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return _OWNERID
			End Get
			Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
				_OWNERID = value
			End Set
		End Property
		''' <summary>
		''' Optional date; it is passed as a boxed DateTime with no conversion or time-zone handling
		''' here.
		''' </summary>
		Private _STARTDATE As Global.System.Nullable(Of DateTime)
		Public Property STARTDATE() As Global.System.Nullable(Of DateTime)
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As Global.System.Nullable(Of DateTime))
				_STARTDATE = value
			End Set
		End Property
		''' <summary>
		''' Has no default, unlike the three contact flags, so it stays Nothing until set.
		''' </summary>
		Private _EXCLUDEDECEASED As Global.System.Nullable(Of Boolean)
		Public Property EXCLUDEDECEASED() As Global.System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEDECEASED
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_EXCLUDEDECEASED = value
			End Set
		End Property
		''' <summary>
		''' Has no default, so an untouched filter offers Nothing for it.
		''' </summary>
		Private _EXCLUDEINACTIVE As Global.System.Nullable(Of Boolean)
		Public Property EXCLUDEINACTIVE() As Global.System.Nullable(Of Boolean)
			Get
				Return _EXCLUDEINACTIVE
			End Get
			Set(ByVal value As Global.System.Nullable(Of Boolean))
				_EXCLUDEINACTIVE = value
			End Set
		End Property
		''' <summary>
		''' Optional Guid; with no value it boxes to Nothing.
		''' </summary>
		Private _PARAMETERSETID As Global.System.Nullable(Of Global.System.Guid)
		Public Property PARAMETERSETID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return _PARAMETERSETID
			End Get
			Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
				_PARAMETERSETID = value
			End Set
		End Property
		Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			' Each Nullable is boxed into Object before the call, and a Nullable with no value
			' boxes to Nothing. For example, a new filter offers SELECTIONID = Nothing,
			' EXCLUDEMAIL = False, EXCLUDEPHONE = False and EXCLUDEEMAIL = False.
			value = SELECTIONID
			item.SetValueIfNotNull("SELECTIONID", value)
			value = EXCLUDEMAIL
			item.SetValueIfNotNull("EXCLUDEMAIL", value)
			value = EXCLUDEPHONE
			item.SetValueIfNotNull("EXCLUDEPHONE", value)
			value = EXCLUDEEMAIL
			item.SetValueIfNotNull("EXCLUDEEMAIL", value)
			value = OWNERID
			item.SetValueIfNotNull("OWNERID", value)
			value = STARTDATE
			item.SetValueIfNotNull("STARTDATE", value)
			value = EXCLUDEDECEASED
			item.SetValueIfNotNull("EXCLUDEDECEASED", value)
			value = EXCLUDEINACTIVE
			item.SetValueIfNotNull("EXCLUDEINACTIVE", value)
			' PARAMETERSETID is the last of the nine values, which are offered in declaration
			' order.
			value = PARAMETERSETID
			item.SetValueIfNotNull("PARAMETERSETID", value)
			' Because three flags default to False, a new filter offers at least those values;
			' whether the item ends up empty depends on what SetValueIfNotNull stored.
			If item.Values Is Nothing OrElse item.Values.Count = 0 Then
				Return Nothing

			End If
			Return item
		End Function
	End Class
End Namespace
