' Reads a data list of mail preference settings and maps each string row to a typed row with text
' and Boolean fields. GetRows with filter data creates a request for SpecId, attaches the filter
' parameters when any are set, and forwards it to the request-based GetRows. That overload passes
' the request and the shared row factory to DataListServices.GetListRows. For each row the factory
' calls the Friend constructor, which parses eight values by index, so the server's column order
' must match those indexes.
#Region "Imports statements"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.TopLevel
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardMailPreferenceDatalist

	''' <summary>
	''' Prevents instances; everything here is Shared.
	''' </summary>
	Private Sub New()
	End Sub

	' Static properties

	Private Shared ReadOnly _specId As Guid
    'DataListOutputColumn MAILTYPE
    'DataListOutputColumn DETAILS
    'DataListOutputColumn SENDMAIL
    'DataListOutputColumn DELIVERYMETHOD
    'DataListOutputColumn ADDRESS
    'DataListOutputColumn USESEASONAL
    'DataListOutputColumn CONTACTS
    'DataListOutputColumn ISORGANIZATION
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

    'DataListOutputColumn MAILTYPE
    'DataListOutputColumn DETAILS
    'DataListOutputColumn SENDMAIL
    'DataListOutputColumn DELIVERYMETHOD
    'DataListOutputColumn ADDRESS
    'DataListOutputColumn USESEASONAL
    'DataListOutputColumn CONTACTS
    'DataListOutputColumn ISORGANIZATION
	Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardMailPreferenceDatalistRow
		Return New ConstituentProfileDashboardMailPreferenceDatalistRow(rowValues)
	End Function
	''' <summary>
	''' Created once per type; every load reuses this factory to build rows through CreateListRow.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentProfileDashboardMailPreferenceDatalistRow) = AddressOf CreateListRow

	''' <summary>
	''' Use it directly when the request needs custom parameters before the request-based GetRows is
	''' called.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardMailPreferenceDatalistFilterData) As ConstituentProfileDashboardMailPreferenceDatalistRow()
		Dim req As DataListLoadRequest = CreateRequest(provider)
		' A non-null filter always replaces Parameters, with Nothing when neither filter property
		' is set.
		If filter IsNot Nothing Then
			req.Parameters = filter.BuildDataFormItemForFilter()
		End If
		Return GetRows(provider, req)
	End Function

	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProfileDashboardMailPreferenceDatalistRow()
		Return DataListServices.GetListRows(Of ConstituentProfileDashboardMailPreferenceDatalistRow)(provider, _rowFactoryDelegate, request)
	End Function

End Class

<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardMailPreferenceDatalistRow

    Public Property MAILTYPE() As String

    Public Property DETAILS() As String

    ''' <summary>
    ''' Parsed from text by DataListStringValueToBool; unlike the string columns it is not Nullable,
    ''' so a row always holds True or False here.
    ''' </summary>
    Public Property SENDMAIL() As Boolean

    Public Property DELIVERYMETHOD() As String

    Public Property ADDRESS() As String

    Public Property USESEASONAL() As Boolean

    Public Property CONTACTS() As String

    Public Property ISORGANIZATION() As Boolean

    ''' <summary>
    ''' Builds a row with all strings Nothing and all flags False, apart from list loading.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The column-count check for this spec runs first, then fields are assigned by position.
    ''' Indexes 2, 5 and 7 go through DataListStringValueToBool into SENDMAIL, USESEASONAL and
    ''' ISORGANIZATION. Indexes 0, 1, 3, 4 and 6 are kept as raw strings.
    ''' </summary>
    Friend Sub New(ByVal dataListRowValues() As String)
        DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ConstituentProfileDashboardMailPreferenceDatalist.SpecId)
        'DataListOutputColumn MAILTYPE
        Me._MAILTYPE = dataListRowValues(0)
        'DataListOutputColumn DETAILS
        Me._DETAILS = dataListRowValues(1)
        'DataListOutputColumn SENDMAIL
        Me._SENDMAIL = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
        'DataListOutputColumn DELIVERYMETHOD
        Me._DELIVERYMETHOD = dataListRowValues(3)
        'DataListOutputColumn ADDRESS
        Me._ADDRESS = dataListRowValues(4)
        'DataListOutputColumn USESEASONAL
        Me._USESEASONAL = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
        'DataListOutputColumn CONTACTS
        Me._CONTACTS = dataListRowValues(6)
        'DataListOutputColumn ISORGANIZATION
        Me._ISORGANIZATION = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
    End Sub

End Class

<Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentProfileDashboardMailPreferenceDatalistFilterData

    Public Property CONSTITUENTID() As Nullable(Of Guid)

    Public Property ISVISIBLE() As Nullable(Of Boolean)

    ''' <summary>
    ''' This filter has only two properties, each boxed before SetValueIfNotNull. ISVISIBLE set to
    ''' False still boxes to a non-Nothing object and is passed as a value; only an unset property
    ''' boxes to Nothing. If both are unset the method returns Nothing, so GetRows sends no
    ''' parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As DataFormItem
        Dim fldValue As New DataFormItem()
        Dim tempValueHolder As Object = Nothing
        tempValueHolder = Me.CONSTITUENTID
        fldValue.SetValueIfNotNull("CONSTITUENTID", tempValueHolder)
        tempValueHolder = Me.ISVISIBLE
        fldValue.SetValueIfNotNull("ISVISIBLE", tempValueHolder)
        If fldValue.Values Is Nothing OrElse fldValue.Values.Count = 0 Then
            Return Nothing
        Else
            Return fldValue
        End If


    End Function
End Class
End Namespace
