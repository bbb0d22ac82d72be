Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Radius search measured in kilometres. Its row has the same columns and indexes as
    ''' ConstituentProximityRadiusList, except that index 10 is DISTANCEKILOMETERS instead of
    ''' DISTANCEMILES.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProximityRadiusKmDataList
        ''' <summary>
        ''' Private, so the class cannot be instantiated; all access is through Shared members.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Gets the unique identifier (System.Guid) that represents the query view spec
        ''' used to look up proximity radius information.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Fixed identifier of the kilometre radius query view. It differs from the miles list's
        ''' spec, so the two classes cannot share a SpecId even though their rows look alike.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("c5a6ff13-66ff-4a66-8011-77fea48cbfb8")

        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProximityRadiusKmDataListRow
            Return New ConstituentProximityRadiusKmDataListRow(rowValues)
        End Function

        ''' <summary>
        ''' Creates a new query view load request using the Metal API Data List API Service.
        ''' </summary>
        ''' <param name="provider">The Metal WebService provider, used to
        ''' create a web service proxy to use to make the service request.</param>
        ''' <returns>A new <see cref="DataListLoadRequest"/>, which can be used to return rows for this query view spec using
        ''' the data list API service.</returns>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Builds a request and applies the filter's parameters. A Nothing filter leaves Parameters
        ''' as CreateRequest set it. A filter always sets Parameters, because its two Decimal
        ''' coordinates are never Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProximityRadiusKmDataListFilterData) As ConstituentProximityRadiusKmDataListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If (filter IsNot Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Use this overload to change a request from CreateRequest before it is sent. Rows are
        ''' built from each returned string array by _rowFactoryDelegate.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProximityRadiusKmDataListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProximityRadiusKmDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
        ''' <summary>
        ''' A single shared delegate, created at type initialisation and used for every call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProximityRadiusKmDataListRow) = AddressOf ConstituentProximityRadiusKmDataList.CreateListRow
    End Class

    ''' <summary>
    ''' Represents data returned from the ConstituentProximityRadiusKmDataList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProximityRadiusKmDataListRow
        ''' <summary>
        ''' These declarations do not decide parsing. The Friend constructor maps each field to its
        ''' output index.
        ''' </summary>
        Private _ID As System.Guid
        Private _NAME As String
        Private _ADDRESSID As System.Guid
        Private _ADDRESSBLOCK As String
        Private _CITY As String
        Private _STATE As String
        Private _POSTCODE As String
        Private _COUNTRY As String
        ''' <summary>
        ''' Coordinates are Decimal, not Double, and are parsed with DataListStringValueToDec.
        ''' </summary>
        Private _LATITUDE As Decimal
        Private _LONGITUDE As Decimal
        ''' <summary>
        ''' Integer, so the distance holds only whole kilometres.
        ''' </summary>
        Private _DISTANCEKILOMETERS As Integer
        Private _GROUPID As System.Guid
        Private _GROUPNAME As String
        Private _PHONENUMBER As String
        Private _EMAILADDRESS As String

        ''' <summary>
        ''' Returns or sets the unique identifier for the individual record.
        ''' </summary>
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal Value As System.Guid)
                _ID = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the individual record.
        ''' </summary>
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal Value As String)
                _NAME = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the unique identifier for the "Primary Address" of the individual record.
        ''' </summary>
        Public Property ADDRESSID() As System.Guid
            Get
                Return _ADDRESSID
            End Get
            Set(ByVal Value As System.Guid)
                _ADDRESSID = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the lines of the address block for the "Primary Address" of the individual record.
        ''' </summary>
        Public Property ADDRESSBLOCK() As String
            Get
                Return _ADDRESSBLOCK
            End Get
            Set(ByVal Value As String)
                _ADDRESSBLOCK = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the city portion of the "Primary Address" for the individual record.
        ''' </summary>
        Public Property CITY() As String
            Get
                Return _CITY
            End Get
            Set(ByVal Value As String)
                _CITY = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the state portion of the "Primary Address" for the individual record.
        ''' </summary>
        Public Property [STATE]() As String
            Get
                Return _STATE
            End Get
            Set(ByVal Value As String)
                _STATE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the postcode portion of the "Primary Address" for the individual record.
        ''' </summary>
        Public Property POSTCODE() As String
            Get
                Return _POSTCODE
            End Get
            Set(ByVal Value As String)
                _POSTCODE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the country portion of the "Primary Address" for the individual record.
        ''' </summary>
        Public Property COUNTRY() As String
            Get
                Return _COUNTRY
            End Get
            Set(ByVal Value As String)
                _COUNTRY = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the latitude of the location of the record.
        ''' </summary>
        Public Property LATITUDE() As Decimal
            Get
                Return _LATITUDE
            End Get
            Set(ByVal Value As Decimal)
                _LATITUDE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the longitude of the location of the record.
        ''' </summary>
        Public Property LONGITUDE() As Decimal
            Get
                Return _LONGITUDE
            End Get
            Set(ByVal Value As Decimal)
                _LONGITUDE = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the distance of the record from the user entered location.
        ''' </summary>
        Public Property DISTANCEKILOMETERS() As Integer
            Get
                Return _DISTANCEKILOMETERS
            End Get
            Set(ByVal Value As Integer)
                _DISTANCEKILOMETERS = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the unique identifier for the individual's household.
        ''' </summary>
        Public Property GROUPID() As System.Guid
            Get
                Return _GROUPID
            End Get
            Set(ByVal Value As System.Guid)
                _GROUPID = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the name of the individual's household.
        ''' </summary>
        Public Property GROUPNAME() As String
            Get
                Return _GROUPNAME
            End Get
            Set(ByVal Value As String)
                _GROUPNAME = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the formatted primary phone number for the individual record.
        ''' </summary>
        Public Property PHONENUMBER() As String
            Get
                Return _PHONENUMBER
            End Get
            Set(ByVal Value As String)
                _PHONENUMBER = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the primary e-mail address for the individual record.
        ''' </summary>
        Public Property EMAILADDRESS() As String
            Get
                Return _EMAILADDRESS
            End Get
            Set(ByVal Value As String)
                _EMAILADDRESS = Value
            End Set
        End Property

        ''' <summary>
        ''' Initializes a new instance of the ConstituentProximityRadiusKmDataListRow class
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the ConstituentProximityRadiusKmDataListRow from data list output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            ' Validates the column count against this spec before reading any value by position.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, ConstituentProximityRadiusKmDataList.SpecId)
            ' The identifier columns at indexes 0, 2 and 11 are parsed as Guids. The text columns
            ' are stored as received.
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._NAME = CType(dataListRowValues(1), System.String)
            Me._ADDRESSID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
            Me._ADDRESSBLOCK = CType(dataListRowValues(3), System.String)
            Me._CITY = CType(dataListRowValues(4), System.String)
            Me._STATE = CType(dataListRowValues(5), System.String)
            Me._POSTCODE = CType(dataListRowValues(6), System.String)
            Me._COUNTRY = CType(dataListRowValues(7), System.String)
            Me._LATITUDE = DataListUtility.DataListStringValueToDec(dataListRowValues(8))
            Me._LONGITUDE = DataListUtility.DataListStringValueToDec(dataListRowValues(9))
            ' Index 10 is the kilometre distance. The miles list reads its miles distance from the
            ' same index, so rows of the two lists are not interchangeable.
            Me._DISTANCEKILOMETERS = DataListUtility.DataListStringValueToInt(dataListRowValues(10))
            Me._GROUPID = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))
            Me._GROUPNAME = CType(dataListRowValues(12), System.String)
            Me._PHONENUMBER = CType(dataListRowValues(13), System.String)
            Me._EMAILADDRESS = CType(dataListRowValues(14), System.String)
        End Sub
    End Class

    ''' <summary>
    ''' Represents the filter data for the ConstituentProximityRadiusKmDataList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProximityRadiusKmDataListFilterData
        ''' <summary>
        ''' A plain Decimal, not Nullable. A latitude that was never set is 0 and still counts as a
        ''' value.
        ''' </summary>
        Private _LATITUDE As Decimal
        ''' <summary>
        ''' Returns or sets the latitude of the starting location.
        ''' </summary>
        Public Property LATITUDE() As Decimal
            Get
                Return _LATITUDE
            End Get
            Set(ByVal Value As Decimal)
                _LATITUDE = Value
            End Set
        End Property

        Private _LONGITUDE As Decimal
        ''' <summary>
        ''' Returns or sets the longitude of the starting location.
        ''' </summary>
        Public Property LONGITUDE() As Decimal
            Get
                Return _LONGITUDE
            End Get
            Set(ByVal Value As Decimal)
                _LONGITUDE = Value
            End Set
        End Property

        ''' <summary>
        ''' Only the radius is Nullable, so it is the only filter value that can be left out of the
        ''' form.
        ''' </summary>
        Private _DISTANCEKILOMETERS As System.Nullable(Of Integer)
        ''' <summary>
        ''' Returns or sets the kilometers from the starting location
        ''' </summary>
        Public Property DISTANCEKILOMETERS() As System.Nullable(Of Integer)
            Get
                Return _DISTANCEKILOMETERS
            End Get
            Set(ByVal Value As System.Nullable(Of Integer))
                _DISTANCEKILOMETERS = Value
            End Set
        End Property

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim val As Object = Nothing

            ' A boxed Decimal is never Nothing, so LATITUDE and LONGITUDE are always handed to
            ' SetValueIfNotNull as values. For example, a filter with only DISTANCEKILOMETERS = 25
            ' still sends LATITUDE 0 and LONGITUDE 0.
            val = LATITUDE
            df.SetValueIfNotNull("LATITUDE", val)

            val = LONGITUDE
            df.SetValueIfNotNull("LONGITUDE", val)

            ' When DISTANCEKILOMETERS has no value, it boxes to Nothing.
            val = DISTANCEKILOMETERS
            df.SetValueIfNotNull("DISTANCEKILOMETERS", val)

            ' Returning Nothing rather than an empty form lets GetRows assign the result directly
            ' to Parameters.
            If (df.Values Is Nothing OrElse df.Values.Count = 0) Then
                Return Nothing
            Else
                Return df
            End If
        End Function
    End Class

End Namespace
