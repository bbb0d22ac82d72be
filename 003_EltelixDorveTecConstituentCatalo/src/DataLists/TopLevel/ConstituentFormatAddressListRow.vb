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
	''' Returns a formatted constituent address
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFormatAddressList
		''' <summary>
		''' The constructor is private because the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Unique identifier of the <see cref="ConstituentFormatAddressList"/> list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid
		
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentFormatAddressListRow
			Return New ConstituentFormatAddressListRow(rowValues)
		End Function
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentFormatAddressListRow) = AddressOf CreateListRow
		
		''' <summary>
		''' Creates an DorveTecWebService request to load <see cref="ConstituentFormatAddressListRow"/> rows.
		''' </summary>
		''' <returns>
		''' The request can be passed into the web service's 
		'''   <see cref="DorveTecWebService.LoadDataList"/> method.
		''' The service call will return <see cref="ConstituentFormatAddressListRow"/> objects
		'''   in its Tag property.
		''' </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of <see cref="ConstituentFormatAddressListRow"/> objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentFormatAddressListFilterData) As ConstituentFormatAddressListRow()
			Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' A Nothing filter, or one with every property left at Nothing, sends the request
			' without parameters.
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of ConstituentFormatAddressListRow objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentFormatAddressListRow()
			Return DataListServices.GetListRows(Of ConstituentFormatAddressListRow)(provider, _rowFactoryDelegate, request)
		End Function
		
	End Class
	''' <summary>
	''' Row data returned by the <see cref="ConstituentFormatAddressList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFormatAddressListRow
		''' <summary>
		''' Initializes an empty instance of the <see cref="ConstituentFormatAddressListRow"/> class.
		''' </summary>
		Public Sub New()
			'Does Nothing.
		End Sub
		
		''' <summary>
		''' Initializes an instance of the <see cref="ConstituentFormatAddressListRow"/> class from
		'''   a raw string array containing data returned by the server.
		''' </summary>
		''' <param name="dataListRowValues">Array of raw data.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			' The count passed is the last index read, which is 0 for the single column.
			DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, ConstituentFormatAddressList.SpecId)
			' The formatted address is stored exactly as the server returned it.
			_FORMATTEDADDRESS = dataListRowValues(0)
		End Sub
		
		Public Property FORMATTEDADDRESS() As String
			Get
				Return _FORMATTEDADDRESS
			End Get
			Set(ByVal Value As String)
				_FORMATTEDADDRESS = Value
			End Set
		End Property
		Private _FORMATTEDADDRESS As String
		
	End Class
	''' <summary>
	''' Filter that applies to the <see cref="ConstituentFormatAddressList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentFormatAddressListFilterData
		''' <summary>
		''' Each property of this filter that is left at Nothing is omitted from the request. Only
		''' the values actually set are sent.
		''' </summary>
		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(ByVal Value As String)
				_ADDRESSBLOCK = Value
			End Set
		End Property
		Private _ADDRESSBLOCK As String
		
		Public Property CITY() As String
			Get
				Return _CITY
			End Get
			Set(ByVal Value As String)
				_CITY = Value
			End Set
		End Property
		Private _CITY As String
		
		''' <summary>
		''' State and country are given as identifiers, not names. A Nullable with no value boxes to
		''' Nothing and is skipped.
		''' </summary>
		Public Property STATEID() As System.Nullable(Of System.Guid)
			Get
				Return _STATEID
			End Get
			Set(ByVal Value As System.Nullable(Of System.Guid))
				_STATEID = Value
			End Set
		End Property
		Private _STATEID As System.Nullable(Of System.Guid)
		
		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
			Set(ByVal Value As String)
				_POSTCODE = Value
			End Set
		End Property
		Private _POSTCODE As String
		
		Public Property COUNTRYID() As System.Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(ByVal Value As System.Nullable(Of System.Guid))
				_COUNTRYID = Value
			End Set
		End Property
		Private _COUNTRYID As System.Nullable(Of System.Guid)
		
		''' <summary>
		''' Builds a data form item using entity attributes to represent the runtime parameters.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As DataFormItem = New DataFormItem
			Dim value As Object = Nothing
			value = Me.ADDRESSBLOCK
			item.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = Me.CITY
			item.SetValueIfNotNull("CITY", value)
			value = Me.STATEID
			item.SetValueIfNotNull("STATEID", value)
			value = Me.POSTCODE
			item.SetValueIfNotNull("POSTCODE", value)
			value = Me.COUNTRYID
			item.SetValueIfNotNull("COUNTRYID", value)
			' When every property is Nothing, Nothing is returned and the request carries no
			' parameters.
			If ((item.Values Is Nothing) OrElse (item.Values.Count = 0)) Then
				Return Nothing
			End If
			Return item
		End Function
	End Class
End Namespace
