' Wraps several server-defined data lists as typed .NET classes, so callers can fetch rows through
' a DorveTecWebServiceProvider without handling raw string arrays. Each list class holds a fixed
' spec ID and a row-factory delegate, both set once in its shared constructor. GetRows creates a
' load request for that ID, may fill the request's Parameters from a filter object, and passes the
' request and the delegate to DataListServices.GetListRows, which calls the delegate for each
' returned row. Row constructors read columns by fixed position, so the server's column order and
' the index order here must stay in step. Filter classes turn their nullable properties into a
' DataFormItem, or into Nothing when the item holds no values.
Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

#Region "ConstituentInactivityReasonCodesList"

    ''' <summary>
    ''' Holds one row of the inactivity reason codes list: an ID, a code, a description and an
    ''' active flag, filled by position from the server's string columns.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInactivityReasonCodesListRow

        ''' <summary>
        ''' These fields are set either one at a time through the public properties or all at once
        ''' by the Friend constructor; the parameterless constructor leaves them at their language
        ''' defaults (Guid.Empty, Nothing, False).
        ''' </summary>
        Dim _ID As Guid
        Dim _CODE As String
        Dim _DESCRIPTION As String
        Dim _ACTIVE As Boolean

        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property

        Public Property CODE() As String
            Get
                Return _CODE
            End Get
            Set(ByVal value As String)
                _CODE = value
            End Set
        End Property

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property ACTIVE() As Boolean
            Get
                Return _ACTIVE
            End Get
            Set(ByVal value As Boolean)
                _ACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves every field at its default so callers can build a row themselves through the
        ''' property setters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only code in this assembly, such as a list's row factory, can build a row
        ''' from raw server strings.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' The count passed is 3, while indices 0 through 3 are read below, so the argument
            ' matches the last index used rather than the number of columns. The same pairing
            ' holds for every row class here (8 with 0 to 8, 16 with 0 to 16, 2 with 0 to 2), so
            ' adding a column means raising both together.
            DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentInactivityReasonCodesList.SpecId)

            ' Column 0 must hold text that DataListUtility can turn into a Guid, and column 3 goes
            ' through its Boolean conversion; columns 1 and 2 are kept as the raw strings.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _CODE = dataListRowValues(1)
            _DESCRIPTION = dataListRowValues(2)
            _ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
        End Sub

    End Class

    ''' <summary>
    ''' Filter for the inactivity reason codes list; it carries a single optional flag that becomes
    ''' the INCLUDEINACTIVE request parameter.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInactivityReasonCodesListFilterData
        ''' <summary>
        ''' Starts as False rather than Nothing, so a new filter already holds a value for
        ''' INCLUDEINACTIVE; only an explicit Nothing leaves it unset.
        ''' </summary>
        Dim _INCLUDEINACTIVE As Nullable(Of Boolean) = False


        Public Property INCLUDEINACTIVE() As Nullable(Of Boolean)
            Get
                Return _INCLUDEINACTIVE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _INCLUDEINACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' Copies the filter's property into a DataFormItem keyed by the parameter name, and yields
        ''' Nothing when the item holds no values, so the result can be assigned straight to a
        ''' request's Parameters.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim returnObject = New XmlTypes.DataForms.DataFormItem()
            Dim val As Object
            ' Assigning a Nullable to an Object boxes it: a Nullable with no value becomes
            ' Nothing, and one holding False becomes a boxed False. That is how SetValueIfNotNull
            ' receives unset and False as different inputs.
            val = Me.INCLUDEINACTIVE
            returnObject.SetValueIfNotNull("INCLUDEINACTIVE", val)

            ' Values may be Nothing or empty when nothing was stored; returning Nothing then keeps
            ' an empty item off the request.
            If returnObject.Values Is Nothing OrElse returnObject.Values.Count = 0 Then
                Return Nothing
            Else
                Return returnObject
            End If
        End Function
    End Class

#End Region

#Region "ConstituentInteractionAttributeDataList"

    ''' <summary>
    ''' Entry point for the constituent interaction attribute list. It has no filter type, so
    ''' GetRows takes only a provider or a ready-made request.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionAttributeDataList
        ''' <summary>
        ''' The fixed identifier for this list; every request it creates and every column-count
        ''' check in its row class passes this value.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Shared ReadOnly _specId As System.Guid
        ''' <summary>
        ''' Built once and reused for every load; GetListRows calls it for each returned row to turn
        ''' the string array into a typed row.
        ''' </summary>
        Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentInteractionAttributeDataListRow)

        ''' <summary>
        ''' Runs once, before any shared member is first used, so SpecId and the delegate are both
        ''' set before CreateRequest or GetRows can read them.
        ''' </summary>
        Shared Sub New()

            _specId = New Guid("{e87fdf6f-80a8-4b00-a86c-dc46293a7a69}")
            ' The delegate can point at a private shared function because it is created inside the
            ' class that owns that function.
            _rowFactoryDelegate = New DataListRowFactoryDelegate(Of ConstituentInteractionAttributeDataListRow)(AddressOf ConstituentInteractionAttributeDataList.CreateListRow)

        End Sub

        ''' <summary>
        ''' With only a private constructor, the class is used purely through its shared members.
        ''' </summary>
        Private Sub New()
            ' Prevents creation of a public, default constructor
        End Sub

        ''' <summary>
        ''' Target of the row-factory delegate; it lets the Friend row constructor be reached
        ''' through a delegate that takes a string array.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentInteractionAttributeDataListRow
            Return New ConstituentInteractionAttributeDataListRow(rowValues)
        End Function

        ''' <summary>
        ''' Public so a caller can change the request, for example its Parameters, before passing it
        ''' to the two-argument GetRows.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, ConstituentInteractionAttributeDataList.SpecId)
        End Function

        ''' <summary>
        ''' Convenience overload: it builds a default request and hands it to the overload below, so
        ''' both paths share one load routine.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ConstituentInteractionAttributeDataListRow()
            Dim request = ConstituentInteractionAttributeDataList.CreateRequest(provider)
            Return ConstituentInteractionAttributeDataList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Does the actual load: the request carries the list ID and any parameters, and the
        ''' delegate shapes each result row.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentInteractionAttributeDataListRow()
            Return DataListServices.GetListRows(Of ConstituentInteractionAttributeDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    ''' <summary>
    ''' One attribute attached to a constituent interaction, with its category, value, key, comment,
    ''' group and an optional date range.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionAttributeDataListRow

        Dim _ID As Guid
        Dim _ATTRIBUTECATEGORYID As Guid
        Dim _CATEGORY As String
        Dim _VALUE As String
        Dim _ATTRIBUTEKEY As String
        Dim _COMMENT As String
        ''' <summary>
        ''' The start and end dates are nullable, so a row can carry an open-ended range or none at
        ''' all.
        ''' </summary>
        Dim _STARTDATE As Nullable(Of Date)
        Dim _ENDDATE As Nullable(Of Date)
        Dim _ATTRIBUTEGROUP As String

        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property

        Public Property ATTRIBUTECATEGORYID() As Guid
            Get
                Return _ATTRIBUTECATEGORYID
            End Get
            Set(ByVal value As Guid)
                _ATTRIBUTECATEGORYID = value
            End Set
        End Property

        Public Property CATEGORY() As String
            Get
                Return _CATEGORY
            End Get
            Set(ByVal value As String)
                _CATEGORY = value
            End Set
        End Property

        Public Property VALUE() As String
            Get
                Return _VALUE
            End Get
            Set(ByVal value As String)
                _VALUE = value
            End Set
        End Property

        Public Property ATTRIBUTEKEY() As String
            Get
                Return _ATTRIBUTEKEY
            End Get
            Set(ByVal value As String)
                _ATTRIBUTEKEY = value
            End Set
        End Property

        Public Property COMMENT() As String
            Get
                Return _COMMENT
            End Get
            Set(ByVal value As String)
                _COMMENT = value
            End Set
        End Property

        Public Property STARTDATE() As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property

        Public Property ATTRIBUTEGROUP() As String
            Get
                Return _ATTRIBUTEGROUP
            End Get
            Set(ByVal value As String)
                _ATTRIBUTEGROUP = value
            End Set
        End Property

        ''' <summary>
        ''' Lets callers build an empty row and fill it through the setters; every field starts at
        ''' its default.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal dataListRowValues As String())
            ' Checked against 8 while indices 0 through 8 are read below, which is nine columns in
            ' all.
            DataListServices.ValidateDataListOutputColumnCount(8, dataListRowValues, ConstituentInteractionAttributeDataList.SpecId)

            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            ' Both Guid columns use the same conversion. The date columns at positions 6 and 7 use
            ' the date conversion, and the remaining columns stay as text.
            _ATTRIBUTECATEGORYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
            _CATEGORY = dataListRowValues(2)
            _VALUE = dataListRowValues(3)
            _ATTRIBUTEKEY = dataListRowValues(4)
            _COMMENT = dataListRowValues(5)
            _STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            _ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
            ' ATTRIBUTEGROUP is read last, at index 8; a column inserted earlier on the server
            ' would shift it and every field after the insertion point.
            _ATTRIBUTEGROUP = dataListRowValues(8)
        End Sub

    End Class

#End Region

#Region "ConstituentMailOutputList"

    ''' <summary>
    ''' Entry point for the constituent mail output list. Unlike the lists without filters, its
    ''' GetRows takes a filter object whose properties become the request parameters.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMailOutputList
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Set once by the shared constructor and returned by SpecId; being ReadOnly, it cannot
        ''' change after that.
        ''' </summary>
        Shared ReadOnly _specId As System.Guid
        Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMailOutputListRow)

        Shared Sub New()

            ' This list differs from the seasonal address list below only in this ID and in the
            ' row and filter types it names; those types have the same shape.
            _specId = New Guid("{9db97d01-4991-4abf-a8a8-0431deb9dbee}")
            _rowFactoryDelegate = New DataListRowFactoryDelegate(Of ConstituentMailOutputListRow)(AddressOf ConstituentMailOutputList.CreateListRow)

        End Sub

        Private Sub New()
            ' Prevents creation of a public, default constructor
        End Sub

        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMailOutputListRow
            Return New ConstituentMailOutputListRow(rowValues)
        End Function

        ''' <summary>
        ''' Returns a bare request for this list's ID; the filtered GetRows overload adds parameters
        ''' to it before sending.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, ConstituentMailOutputList.SpecId)
        End Function

        ''' <summary>
        ''' With a Nothing filter, the request keeps whatever Parameters CreateRequest gave it. With
        ''' a filter whose build step yields Nothing, Parameters is set to Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentMailOutputListFilterData) As ConstituentMailOutputListRow()
            Dim request = ConstituentMailOutputList.CreateRequest(provider)
            If filter IsNot Nothing Then
                ' Assigned after CreateRequest, so the filter values travel on the same request
                ' that the two-argument GetRows sends.
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return ConstituentMailOutputList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Callers that built and adjusted their own request can skip the filter object and call
        ''' this overload directly.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentMailOutputListRow()
            Return DataListServices.GetListRows(Of ConstituentMailOutputListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    ''' <summary>
    ''' One mailing row for a constituent. It holds name and salutation text, an address split into
    ''' block, city, state, postcode and country, and phone, email, web, spouse, education and
    ''' business text.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMailOutputListRow

        ''' <summary>
        ''' Only the ID is typed; the other sixteen fields hold the strings the server returned,
        ''' unconverted.
        ''' </summary>
        Dim _CONSTITUENTID As Guid
        Dim _CONSTITUENTNAME As String
        Dim _PRIMARYADDRESSEE As String
        Dim _PRIMARYSALUTATION As String
        Dim _NICKNAME As String
        Dim _PRIMARYCONTACT As String
        Dim _ADDRESSBLOCK As String
        Dim _CITY As String
        Dim _STATE As String
        Dim _POSTCODE As String
        Dim _COUNTRY As String
        Dim _NUMBER As String
        Dim _EMAILADDRESS As String
        Dim _WEBADDRESS As String
        Dim _SPOUSE As String
        Dim _PRIMARYEDUCATION As String
        Dim _PRIMARYBUSINESS As String

        Public Property CONSTITUENTID() As Guid
            Get
                Return _CONSTITUENTID
            End Get
            Set(ByVal value As Guid)
                _CONSTITUENTID = value
            End Set
        End Property

        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property

        Public Property PRIMARYADDRESSEE() As String
            Get
                Return _PRIMARYADDRESSEE
            End Get
            Set(ByVal value As String)
                _PRIMARYADDRESSEE = value
            End Set
        End Property

        Public Property PRIMARYSALUTATION() As String
            Get
                Return _PRIMARYSALUTATION
            End Get
            Set(ByVal value As String)
                _PRIMARYSALUTATION = value
            End Set
        End Property

        Public Property NICKNAME() As String
            Get
                Return _NICKNAME
            End Get
            Set(ByVal value As String)
                _NICKNAME = value
            End Set
        End Property

        Public Property PRIMARYCONTACT() As String
            Get
                Return _PRIMARYCONTACT
            End Get
            Set(ByVal value As String)
                _PRIMARYCONTACT = value
            End Set
        End Property

        Public Property ADDRESSBLOCK() As String
            Get
                Return _ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESSBLOCK = value
            End Set
        End Property

        Public Property CITY() As String
            Get
                Return _CITY
            End Get
            Set(ByVal value As String)
                _CITY = value
            End Set
        End Property

        Public Property STATE() As String
            Get
                Return _STATE
            End Get
            Set(ByVal value As String)
                _STATE = value
            End Set
        End Property

        Public Property POSTCODE() As String
            Get
                Return _POSTCODE
            End Get
            Set(ByVal value As String)
                _POSTCODE = value
            End Set
        End Property

        Public Property COUNTRY() As String
            Get
                Return _COUNTRY
            End Get
            Set(ByVal value As String)
                _COUNTRY = value
            End Set
        End Property

        Public Property NUMBER() As String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As String)
                _NUMBER = value
            End Set
        End Property

        Public Property EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS = value
            End Set
        End Property

        Public Property WEBADDRESS() As String
            Get
                Return _WEBADDRESS
            End Get
            Set(ByVal value As String)
                _WEBADDRESS = value
            End Set
        End Property

        Public Property SPOUSE() As String
            Get
                Return _SPOUSE
            End Get
            Set(ByVal value As String)
                _SPOUSE = value
            End Set
        End Property

        Public Property PRIMARYEDUCATION() As String
            Get
                Return _PRIMARYEDUCATION
            End Get
            Set(ByVal value As String)
                _PRIMARYEDUCATION = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS() As String
            Get
                Return _PRIMARYBUSINESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS = value
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reached through the list's row factory, so dataListRowValues arrives in server column
        ''' order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Here 16 is the last index read: the row takes seventeen columns, 0 through 16.
            DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, ConstituentMailOutputList.SpecId)

            ' The constituent ID is the only converted column; a value that the Guid conversion
            ' cannot handle surfaces here, before any other field is set.
            _CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _CONSTITUENTNAME = dataListRowValues(1)
            _PRIMARYADDRESSEE = dataListRowValues(2)
            _PRIMARYSALUTATION = dataListRowValues(3)
            _NICKNAME = dataListRowValues(4)
            _PRIMARYCONTACT = dataListRowValues(5)
            _ADDRESSBLOCK = dataListRowValues(6)
            _CITY = dataListRowValues(7)
            _STATE = dataListRowValues(8)
            _POSTCODE = dataListRowValues(9)
            _COUNTRY = dataListRowValues(10)
            _NUMBER = dataListRowValues(11)
            _EMAILADDRESS = dataListRowValues(12)
            _WEBADDRESS = dataListRowValues(13)
            _SPOUSE = dataListRowValues(14)
            _PRIMARYEDUCATION = dataListRowValues(15)
            ' PRIMARYBUSINESS must be the server's last column; any reordering on the server needs
            ' matching index changes here.
            _PRIMARYBUSINESS = dataListRowValues(16)
        End Sub

    End Class

    ''' <summary>
    ''' Filter for the mail output list. Each property left as Nothing is treated as unset, while
    ''' the three channel exclusions start as False.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMailOutputListFilterData
        ''' <summary>
        ''' SELECTIONID and OWNERID start as Nothing, so they are passed to SetValueIfNotNull as
        ''' Nothing unless a caller assigns them.
        ''' </summary>
        Dim _SELECTIONID As Nullable(Of Guid)

        ''' <summary>
        ''' EXCLUDEMAIL, EXCLUDEPHONE and EXCLUDEEMAIL start as False, not Nothing, so a new filter
        ''' already holds three values. EXCLUDEDECEASED and EXCLUDEINACTIVE start unset.
        ''' </summary>
        Dim _EXCLUDEMAIL As Nullable(Of Boolean) = False

        Dim _EXCLUDEPHONE As Nullable(Of Boolean) = False

        Dim _EXCLUDEEMAIL As Nullable(Of Boolean) = False

        Dim _OWNERID As Nullable(Of Guid)

        ''' <summary>
        ''' Nullable so that a filter can leave the start date out; it is boxed into val like the
        ''' other properties.
        ''' </summary>
        Dim _STARTDATE As Nullable(Of Date)

        Dim _EXCLUDEDECEASED As Nullable(Of Boolean)

        Dim _EXCLUDEINACTIVE As Nullable(Of Boolean)


        Public Property SELECTIONID() As Nullable(Of Guid)
            Get
                Return _SELECTIONID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SELECTIONID = value
            End Set
        End Property

        Public Property EXCLUDEMAIL() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEMAIL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEMAIL = value
            End Set
        End Property

        Public Property EXCLUDEPHONE() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEPHONE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEPHONE = value
            End Set
        End Property

        Public Property EXCLUDEEMAIL() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEEMAIL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEEMAIL = value
            End Set
        End Property

        Public Property OWNERID() As Nullable(Of Guid)
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _OWNERID = value
            End Set
        End Property

        Public Property STARTDATE() As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Public Property EXCLUDEDECEASED() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEDECEASED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEDECEASED = value
            End Set
        End Property

        Public Property EXCLUDEINACTIVE() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEINACTIVE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEINACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' Walks the eight properties in a fixed order and boxes each one into val; a property with
        ''' no value boxes to Nothing. For example, a new filter with only OWNERID set passes three
        ''' False values, one Guid and four Nothing values to SetValueIfNotNull.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim returnObject = New XmlTypes.DataForms.DataFormItem()
            Dim val As Object
            ' val is overwritten before every call, so no value carries over from one parameter to
            ' the next.
            val = Me.SELECTIONID
            returnObject.SetValueIfNotNull("SELECTIONID", val)
            val = Me.EXCLUDEMAIL
            returnObject.SetValueIfNotNull("EXCLUDEMAIL", val)
            val = Me.EXCLUDEPHONE
            returnObject.SetValueIfNotNull("EXCLUDEPHONE", val)
            val = Me.EXCLUDEEMAIL
            returnObject.SetValueIfNotNull("EXCLUDEEMAIL", val)
            val = Me.OWNERID
            returnObject.SetValueIfNotNull("OWNERID", val)
            val = Me.STARTDATE
            returnObject.SetValueIfNotNull("STARTDATE", val)
            val = Me.EXCLUDEDECEASED
            returnObject.SetValueIfNotNull("EXCLUDEDECEASED", val)
            val = Me.EXCLUDEINACTIVE
            returnObject.SetValueIfNotNull("EXCLUDEINACTIVE", val)

            ' Returns Nothing when Values is missing or empty, so a request built from such a
            ' filter carries Nothing as its Parameters instead of an empty item.
            If returnObject.Values Is Nothing OrElse returnObject.Values.Count = 0 Then
                Return Nothing
            Else
                Return returnObject
            End If
        End Function
    End Class

#End Region

#Region "ConstituentMailSeasonalAddressOutputList"

    ''' <summary>
    ''' Same load path as the mail output list, aimed at the list whose spec ID is set below; its
    ''' row and filter types repeat the mail output shapes field for field.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMailSeasonalAddressOutputList
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Shared ReadOnly _specId As System.Guid
        Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMailSeasonalAddressOutputListRow)

        Shared Sub New()

            ' This ID keeps seasonal-address requests and column checks apart from the mail output
            ' list, which has the same row shape.
            _specId = New Guid("{7b62a2d0-c694-4b1c-948b-be8dc34314ee}")
            _rowFactoryDelegate = New DataListRowFactoryDelegate(Of ConstituentMailSeasonalAddressOutputListRow)(AddressOf ConstituentMailSeasonalAddressOutputList.CreateListRow)

        End Sub

        Private Sub New()
            ' Prevents creation of a public, default constructor
        End Sub

        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMailSeasonalAddressOutputListRow
            Return New ConstituentMailSeasonalAddressOutputListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, ConstituentMailSeasonalAddressOutputList.SpecId)
        End Function

        ''' <summary>
        ''' Same filter handling as the mail output list: a Nothing filter leaves the request
        ''' untouched; otherwise the built item, which may be Nothing, replaces Parameters.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentMailSeasonalAddressOutputListFilterData) As ConstituentMailSeasonalAddressOutputListRow()
            Dim request = ConstituentMailSeasonalAddressOutputList.CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return ConstituentMailSeasonalAddressOutputList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Shares the load routine with the filtered overload; the request decides the parameters,
        ''' and the delegate shapes the rows.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentMailSeasonalAddressOutputListRow()
            Return DataListServices.GetListRows(Of ConstituentMailSeasonalAddressOutputListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    ''' <summary>
    ''' A field-for-field copy of the mail output row. It is a separate type so that this list's
    ''' GetRows returns its own row type and validates against its own spec ID.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMailSeasonalAddressOutputListRow

        Dim _CONSTITUENTID As Guid
        Dim _CONSTITUENTNAME As String
        Dim _PRIMARYADDRESSEE As String
        Dim _PRIMARYSALUTATION As String
        Dim _NICKNAME As String
        Dim _PRIMARYCONTACT As String
        Dim _ADDRESSBLOCK As String
        Dim _CITY As String
        Dim _STATE As String
        Dim _POSTCODE As String
        Dim _COUNTRY As String
        Dim _NUMBER As String
        Dim _EMAILADDRESS As String
        Dim _WEBADDRESS As String
        Dim _SPOUSE As String
        Dim _PRIMARYEDUCATION As String
        Dim _PRIMARYBUSINESS As String

        Public Property CONSTITUENTID() As Guid
            Get
                Return _CONSTITUENTID
            End Get
            Set(ByVal value As Guid)
                _CONSTITUENTID = value
            End Set
        End Property

        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property

        Public Property PRIMARYADDRESSEE() As String
            Get
                Return _PRIMARYADDRESSEE
            End Get
            Set(ByVal value As String)
                _PRIMARYADDRESSEE = value
            End Set
        End Property

        Public Property PRIMARYSALUTATION() As String
            Get
                Return _PRIMARYSALUTATION
            End Get
            Set(ByVal value As String)
                _PRIMARYSALUTATION = value
            End Set
        End Property

        Public Property NICKNAME() As String
            Get
                Return _NICKNAME
            End Get
            Set(ByVal value As String)
                _NICKNAME = value
            End Set
        End Property

        Public Property PRIMARYCONTACT() As String
            Get
                Return _PRIMARYCONTACT
            End Get
            Set(ByVal value As String)
                _PRIMARYCONTACT = value
            End Set
        End Property

        Public Property ADDRESSBLOCK() As String
            Get
                Return _ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESSBLOCK = value
            End Set
        End Property

        Public Property CITY() As String
            Get
                Return _CITY
            End Get
            Set(ByVal value As String)
                _CITY = value
            End Set
        End Property

        Public Property STATE() As String
            Get
                Return _STATE
            End Get
            Set(ByVal value As String)
                _STATE = value
            End Set
        End Property

        Public Property POSTCODE() As String
            Get
                Return _POSTCODE
            End Get
            Set(ByVal value As String)
                _POSTCODE = value
            End Set
        End Property

        Public Property COUNTRY() As String
            Get
                Return _COUNTRY
            End Get
            Set(ByVal value As String)
                _COUNTRY = value
            End Set
        End Property

        Public Property NUMBER() As String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As String)
                _NUMBER = value
            End Set
        End Property

        Public Property EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS
            End Get
            Set(ByVal value As String)
                _EMAILADDRESS = value
            End Set
        End Property

        Public Property WEBADDRESS() As String
            Get
                Return _WEBADDRESS
            End Get
            Set(ByVal value As String)
                _WEBADDRESS = value
            End Set
        End Property

        Public Property SPOUSE() As String
            Get
                Return _SPOUSE
            End Get
            Set(ByVal value As String)
                _SPOUSE = value
            End Set
        End Property

        Public Property PRIMARYEDUCATION() As String
            Get
                Return _PRIMARYEDUCATION
            End Get
            Set(ByVal value As String)
                _PRIMARYEDUCATION = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS() As String
            Get
                Return _PRIMARYBUSINESS
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS = value
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Receives values in server column order from this list's row factory; index positions
        ''' match the mail output row exactly.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Validates against this list's spec ID with the same last-index count of 16, meaning
            ' seventeen columns.
            DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, ConstituentMailSeasonalAddressOutputList.SpecId)

            ' Only column 0 is converted; the sixteen text columns below are stored as given.
            _CONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _CONSTITUENTNAME = dataListRowValues(1)
            _PRIMARYADDRESSEE = dataListRowValues(2)
            _PRIMARYSALUTATION = dataListRowValues(3)
            _NICKNAME = dataListRowValues(4)
            _PRIMARYCONTACT = dataListRowValues(5)
            _ADDRESSBLOCK = dataListRowValues(6)
            _CITY = dataListRowValues(7)
            _STATE = dataListRowValues(8)
            _POSTCODE = dataListRowValues(9)
            _COUNTRY = dataListRowValues(10)
            _NUMBER = dataListRowValues(11)
            _EMAILADDRESS = dataListRowValues(12)
            _WEBADDRESS = dataListRowValues(13)
            _SPOUSE = dataListRowValues(14)
            _PRIMARYEDUCATION = dataListRowValues(15)
            ' As in the mail output row, the final index is 16; a new column appended on the
            ' server would need both a field here and a higher count above.
            _PRIMARYBUSINESS = dataListRowValues(16)
        End Sub

    End Class

    ''' <summary>
    ''' Filter for the seasonal address list, with the same eight properties and the same defaults
    ''' as the mail output filter.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMailSeasonalAddressOutputListFilterData
        Dim _SELECTIONID As Nullable(Of Guid)

        ''' <summary>
        ''' The three channel exclusions start as False, so they hold values even when the caller
        ''' sets nothing.
        ''' </summary>
        Dim _EXCLUDEMAIL As Nullable(Of Boolean) = False

        Dim _EXCLUDEPHONE As Nullable(Of Boolean) = False

        Dim _EXCLUDEEMAIL As Nullable(Of Boolean) = False

        Dim _OWNERID As Nullable(Of Guid)

        Dim _STARTDATE As Nullable(Of Date)

        ''' <summary>
        ''' EXCLUDEDECEASED and EXCLUDEINACTIVE start as Nothing, so they stay unset until a caller
        ''' assigns them.
        ''' </summary>
        Dim _EXCLUDEDECEASED As Nullable(Of Boolean)

        Dim _EXCLUDEINACTIVE As Nullable(Of Boolean)


        Public Property SELECTIONID() As Nullable(Of Guid)
            Get
                Return _SELECTIONID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SELECTIONID = value
            End Set
        End Property

        Public Property EXCLUDEMAIL() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEMAIL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEMAIL = value
            End Set
        End Property

        Public Property EXCLUDEPHONE() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEPHONE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEPHONE = value
            End Set
        End Property

        Public Property EXCLUDEEMAIL() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEEMAIL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEEMAIL = value
            End Set
        End Property

        Public Property OWNERID() As Nullable(Of Guid)
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _OWNERID = value
            End Set
        End Property

        Public Property STARTDATE() As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Public Property EXCLUDEDECEASED() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEDECEASED
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEDECEASED = value
            End Set
        End Property

        Public Property EXCLUDEINACTIVE() As Nullable(Of Boolean)
            Get
                Return _EXCLUDEINACTIVE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _EXCLUDEINACTIVE = value
            End Set
        End Property

        ''' <summary>
        ''' Produces the same eight parameter names, in the same order, as the mail output filter,
        ''' and returns Nothing on the same empty check.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim returnObject = New XmlTypes.DataForms.DataFormItem()
            Dim val As Object
            val = Me.SELECTIONID
            returnObject.SetValueIfNotNull("SELECTIONID", val)
            val = Me.EXCLUDEMAIL
            returnObject.SetValueIfNotNull("EXCLUDEMAIL", val)
            val = Me.EXCLUDEPHONE
            returnObject.SetValueIfNotNull("EXCLUDEPHONE", val)
            val = Me.EXCLUDEEMAIL
            returnObject.SetValueIfNotNull("EXCLUDEEMAIL", val)
            val = Me.OWNERID
            returnObject.SetValueIfNotNull("OWNERID", val)
            val = Me.STARTDATE
            returnObject.SetValueIfNotNull("STARTDATE", val)
            val = Me.EXCLUDEDECEASED
            returnObject.SetValueIfNotNull("EXCLUDEDECEASED", val)
            val = Me.EXCLUDEINACTIVE
            returnObject.SetValueIfNotNull("EXCLUDEINACTIVE", val)

            ' An item with no values becomes Nothing, so the request's Parameters is cleared
            ' rather than set to an empty item.
            If returnObject.Values Is Nothing OrElse returnObject.Values.Count = 0 Then
                Return Nothing
            Else
                Return returnObject
            End If
        End Function
    End Class

#End Region

#Region "ConstituentMergeConfigurationList"

    ''' <summary>
    ''' Entry point for the constituent merge configuration list, which returns ID, name and
    ''' description rows and takes no filter.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationList
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Shared ReadOnly _specId As System.Guid
        Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMergeConfigurationListRow)

        Shared Sub New()

            ' Fixed for the life of the process; every request and row check for this list uses
            ' it.
            _specId = New Guid("{f55c284f-4d40-41a3-8841-ccf73c1e68b1}")
            _rowFactoryDelegate = New DataListRowFactoryDelegate(Of ConstituentMergeConfigurationListRow)(AddressOf ConstituentMergeConfigurationList.CreateListRow)

        End Sub

        Private Sub New()
            ' Prevents creation of a public, default constructor
        End Sub

        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMergeConfigurationListRow
            Return New ConstituentMergeConfigurationListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, ConstituentMergeConfigurationList.SpecId)
        End Function

        ''' <summary>
        ''' Builds the default request and hands it on, so unfiltered callers need only a provider.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ConstituentMergeConfigurationListRow()
            Dim request = ConstituentMergeConfigurationList.CreateRequest(provider)
            Return ConstituentMergeConfigurationList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Shared load path: GetListRows sends the request and calls the delegate once per returned
        ''' row.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentMergeConfigurationListRow()
            Return DataListServices.GetListRows(Of ConstituentMergeConfigurationListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    ''' <summary>
    ''' One merge configuration: its ID plus its name and description text.
    ''' </summary>
    <Serializable(), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationListRow

        Dim _ID As Guid
        Dim _NAME As String
        Dim _DESCRIPTION As String

        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend constructor reached through the list's row factory, with values in server column
        ''' order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' A count of 2 with indices 0 to 2 read below means three columns: ID, name and
            ' description.
            DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, ConstituentMergeConfigurationList.SpecId)

            ' The ID goes through the Guid conversion; the name and description are kept as the
            ' raw strings.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
            _DESCRIPTION = dataListRowValues(2)
        End Sub

    End Class

#End Region

End Namespace
