Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Radius search measured in miles. Its row has the same columns and indexes as
    ''' ConstituentProximityRadiusKmDataListRow, except that index 10 is DISTANCEMILES.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProximityRadiusList
        ''' <summary>
        ''' Private, so the class cannot be instantiated; it has only Shared members.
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
        ''' Fixed identifier of the miles radius query view. It is separate from the kilometre spec,
        ''' and the row constructor reports against it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("8f9a70ed-904e-4e86-aeab-8a6ed2f8f568")

        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProximityRadiusListRow
            Return New ConstituentProximityRadiusListRow(rowValues)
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
        ''' A Nothing filter leaves Parameters as CreateRequest set it. Any filter instance replaces
        ''' Parameters with a form that always holds both coordinates.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProximityRadiusListFilterData) As ConstituentProximityRadiusListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If (filter IsNot Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Accepts a request the caller built with CreateRequest and possibly changed. The filter
        ''' overload also ends here.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentProximityRadiusListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProximityRadiusListRow)(provider, _rowFactoryDelegate, request)
        End Function
        ''' <summary>
        ''' Created once and shared by every GetRows call, so no delegate is allocated per request.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProximityRadiusListRow) = AddressOf ConstituentProximityRadiusList.CreateListRow
    End Class

    ''' <summary>
    ''' Represents data returned from the ConstituentProximityRadiusList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProximityRadiusListRow
        ''' <summary>
        ''' Declaration order has no effect on parsing. The Friend constructor assigns each field
        ''' from a fixed output index.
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
        ''' Decimal coordinates, parsed with DataListStringValueToDec.
        ''' </summary>
        Private _LATITUDE As Decimal
        Private _LONGITUDE As Decimal
        ''' <summary>
        ''' Integer, so only whole miles are held.
        ''' </summary>
        Private _DISTANCEMILES As Integer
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
        Public Property DISTANCEMILES() As Integer
            Get
                Return _DISTANCEMILES
            End Get
            Set(ByVal Value As Integer)
                _DISTANCEMILES = Value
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
        ''' Initializes a new instance of the ConstituentProximityRadiusListRow class
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the ConstituentProximityRadiusListRow from data list output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            ' Checks the column count against this spec before the positional reads that follow.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(14, dataListRowValues, ConstituentProximityRadiusList.SpecId)
            ' Indexes 0, 2 and 11 are parsed as Guids. The remaining text columns are copied as
            ' strings.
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
            ' Index 10 holds miles here and kilometres in the kilometre list. Code that reads the
            ' distance has to know which list produced the row.
            Me._DISTANCEMILES = DataListUtility.DataListStringValueToInt(dataListRowValues(10))
            Me._GROUPID = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))
            Me._GROUPNAME = CType(dataListRowValues(12), System.String)
            Me._PHONENUMBER = CType(dataListRowValues(13), System.String)
            Me._EMAILADDRESS = CType(dataListRowValues(14), System.String)
        End Sub
    End Class

    ''' <summary>
    ''' Represents the filter data for the ConstituentProximityRadiusList data list
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Serializable()> _
    Public NotInheritable Class ConstituentProximityRadiusListFilterData
        ''' <summary>
        ''' A non-nullable Decimal, so an unset latitude is 0 and is never left out.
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
        ''' The radius is the only Nullable filter value, so it is the only one that can be omitted.
        ''' </summary>
        Private _DISTANCEMILES As System.Nullable(Of Integer)
        ''' <summary>
        ''' Returns or sets the miles from the starting location
        ''' </summary>
        Public Property DISTANCEMILES() As System.Nullable(Of Integer)
            Get
                Return _DISTANCEMILES
            End Get
            Set(ByVal Value As System.Nullable(Of Integer))
                _DISTANCEMILES = Value
            End Set
        End Property

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim val As Object = Nothing

            ' A Decimal boxed into val is never Nothing, so both coordinates reach
            ' SetValueIfNotNull as values. For example, a filter with only DISTANCEMILES = 10
            ' still sends LATITUDE 0 and LONGITUDE 0.
            val = LATITUDE
            df.SetValueIfNotNull("LATITUDE", val)

            val = LONGITUDE
            df.SetValueIfNotNull("LONGITUDE", val)

            ' An unset DISTANCEMILES boxes to Nothing.
            val = DISTANCEMILES
            df.SetValueIfNotNull("DISTANCEMILES", val)

            ' Nothing stands for "no form", and GetRows assigns that result to Parameters
            ' unchanged.
            If (df.Values Is Nothing OrElse df.Values.Count = 0) Then
                Return Nothing
            Else
                Return df
            End If
        End Function
    End Class

End Namespace
