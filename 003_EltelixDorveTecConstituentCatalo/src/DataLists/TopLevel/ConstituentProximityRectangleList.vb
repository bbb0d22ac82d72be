Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Search for constituents inside a latitude/longitude rectangle. Its rows have no distance
    ''' column, so they are shorter than the radius lists' rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProximityRectangleList
        ''' <summary>
        ''' Private, so the class cannot be instantiated; all members are Shared.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Gets the unique identifier (System.Guid) that represents the query view spec
        ''' used to look up proximity rectangle information.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Fixed identifier of the rectangle query view. CreateRequest uses it, and the row
        ''' constructor reports against it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("cd901e68-09d3-4cd6-8944-f1ab2e98cb15")

        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProximityRectangleListRow
            Return New ConstituentProximityRectangleListRow(rowValues)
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
        ''' A Nothing filter leaves Parameters as CreateRequest set it. Any filter instance supplies
        ''' all four corner values.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProximityRectangleListFilterData) As ConstituentProximityRectangleListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If (filter IsNot Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Lets the caller change a request from CreateRequest before it is sent. The filter
        ''' overload also ends here.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProximityRectangleListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProximityRectangleListRow)(provider, _rowFactoryDelegate, request)
        End Function
        ''' <summary>
        ''' Created once when the class initialises and reused for every call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProximityRectangleListRow) = AddressOf ConstituentProximityRectangleList.CreateListRow
    End Class

    ''' <summary>
    ''' Represents data returned from the ConstituentProximityRectangleList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProximityRectangleListRow
        ''' <summary>
        ''' Fields are assigned by output index in the Friend constructor, not by declaration order.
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
        ''' Coordinates are Decimal and parsed with DataListStringValueToDec.
        ''' </summary>
        Private _LATITUDE As Decimal
        Private _LONGITUDE As Decimal
        Private _GROUPID As System.Guid
        Private _GROUPNAME As String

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
        ''' Initializes a new instance of the ConstituentProximityRectangleListRow class
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the ConstituentProximityRectangleListRow from data list output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            ' Checks the column count against this spec before the positional reads.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, ConstituentProximityRectangleList.SpecId)
            ' Indexes 0, 2 and 10 are parsed as Guids. The text columns are copied as strings.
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
            ' With no distance column, GROUPID sits at index 10 and GROUPNAME at 11, one place
            ' earlier than in the radius lists. Constructor code copied between the list types
            ' must shift these indexes.
            Me._GROUPID = DataListUtility.DataListStringValueToGuid(dataListRowValues(10))
            Me._GROUPNAME = CType(dataListRowValues(11), System.String)
        End Sub
    End Class

    ''' <summary>
    ''' Represents the filter data for the ConstituentProximityRectangleList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProximityRectangleListFilterData
        ''' <summary>
        ''' All four corners are non-nullable Decimal values, so an unset corner is 0 and still
        ''' counts as a value.
        ''' </summary>
        Private _NORTHWESTLATITUDE As Decimal
        ''' <summary>
        ''' Returns or sets the northwest latitude
        ''' </summary>
        Public Property NORTHWESTLATITUDE() As Decimal
            Get
                Return _NORTHWESTLATITUDE
            End Get
            Set(ByVal Value As Decimal)
                _NORTHWESTLATITUDE = Value
            End Set
        End Property

        ''' <summary>
        ''' Northwest is the corner with the higher latitude and the lower longitude. For a box from
        ''' (47.7, -122.5) to (47.5, -122.2), NORTHWESTLATITUDE is 47.7 and SOUTHEASTLATITUDE is
        ''' 47.5.
        ''' </summary>
        Private _SOUTHEASTLATITUDE As Decimal
        ''' <summary>
        ''' Returns or sets the southeast latitude
        ''' </summary>
        Public Property SOUTHEASTLATITUDE() As Decimal
            Get
                Return _SOUTHEASTLATITUDE
            End Get
            Set(ByVal Value As Decimal)
                _SOUTHEASTLATITUDE = Value
            End Set
        End Property

        ''' <summary>
        ''' In the same example, NORTHWESTLONGITUDE is -122.5 and SOUTHEASTLONGITUDE is -122.2.
        ''' </summary>
        Private _NORTHWESTLONGITUDE As Decimal
        ''' <summary>
        ''' Returns or sets the northwest longitude
        ''' </summary>
        Public Property NORTHWESTLONGITUDE() As Decimal
            Get
                Return _NORTHWESTLONGITUDE
            End Get
            Set(ByVal Value As Decimal)
                _NORTHWESTLONGITUDE = Value
            End Set
        End Property

        Private _SOUTHEASTLONGITUDE As Decimal
        ''' <summary>
        ''' Returns or sets the southeast longitude
        ''' </summary>
        Public Property SOUTHEASTLONGITUDE() As Decimal
            Get
                Return _SOUTHEASTLONGITUDE
            End Get
            Set(ByVal Value As Decimal)
                _SOUTHEASTLONGITUDE = Value
            End Set
        End Property

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim val As Object = Nothing

            ' Each boxed Decimal is never Nothing, so all four corners are passed on every call,
            ' including any corner left at 0.
            val = NORTHWESTLATITUDE
            df.SetValueIfNotNull("NORTHWESTLATITUDE", val)

            val = SOUTHEASTLATITUDE
            df.SetValueIfNotNull("SOUTHEASTLATITUDE", val)

            val = NORTHWESTLONGITUDE
            df.SetValueIfNotNull("NORTHWESTLONGITUDE", val)

            val = SOUTHEASTLONGITUDE
            df.SetValueIfNotNull("SOUTHEASTLONGITUDE", val)

            ' Returning Nothing for an empty form lets GetRows assign the result straight to
            ' Parameters.
            If (df.Values Is Nothing OrElse df.Values.Count = 0) Then
                Return Nothing
            Else
                Return df
            End If
        End Function
    End Class

End Namespace
