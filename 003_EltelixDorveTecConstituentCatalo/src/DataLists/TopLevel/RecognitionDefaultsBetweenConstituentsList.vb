' Loads the recognition defaults that apply between constituents and maps each row into a
' RecognitionDefaultsBetweenConstituentsListRow. A row has no ID of its own. It is identified by a
' source and a recipient constituent and also carries a match factor, a revenue recognition type
' code ID and a Boolean flag. GetRows creates a request for the fixed spec ID and can attach one
' or both constituent IDs from the filter. It then passes the request, with the shared row
' factory, to DataListServices.GetListRows.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    ''' <filterparameters>[CONSTITUENTONEID]
    '''[CONSTITUENTTWOID]</filterparameters>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecognitionDefaultsBetweenConstituentsList
        Private Shared ReadOnly _specId As New Guid("c6bd3d39-4900-40f4-84a9-63a36d47895c")

        ''' <summary>
        ''' The delegate lets the generic loader build rows through the Friend constructor that
        ''' takes the raw string values.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RecognitionDefaultsBetweenConstituentsListRow) = AddressOf CreateListRow

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As RecognitionDefaultsBetweenConstituentsListRow
            Return New RecognitionDefaultsBetweenConstituentsListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter sends the request as created. A non-Nothing filter always overwrites
        ''' Parameters, with Nothing when it holds neither constituent ID.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As RecognitionDefaultsBetweenConstituentsListFilterData) As RecognitionDefaultsBetweenConstituentsListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' This overload accepts a request that the caller has already prepared, for example by
        ''' setting Parameters directly.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As RecognitionDefaultsBetweenConstituentsListRow()
            Return DataListServices.GetListRows(Of RecognitionDefaultsBetweenConstituentsListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecognitionDefaultsBetweenConstituentsListRow
        ''' <summary>
        ''' The pair of constituent IDs in the first two columns stands where other rows in this
        ''' namespace keep a single ID.
        ''' </summary>
        Private _SOURCECONSTITUENTID As Guid
		Private _RECIPIENTCONSTITUENTID As Guid
		Private _MATCHFACTOR As Decimal
		Private _REVENUERECOGNITIONTYPECODEID As Guid
		Private _ARESETTHROUGHMEMBERDEFAULTINGALLOTHERMEMBERS As Boolean


        Public Property SOURCECONSTITUENTID() As Guid
            Get
                Return _SOURCECONSTITUENTID
            End Get
            Set(value As Guid)
                _SOURCECONSTITUENTID = value
            End Set
        End Property
		Public Property RECIPIENTCONSTITUENTID() As Guid
            Get
                Return _RECIPIENTCONSTITUENTID
            End Get
            Set(value As Guid)
                _RECIPIENTCONSTITUENTID = value
            End Set
        End Property
		Public Property MATCHFACTOR() As Decimal
            Get
                Return _MATCHFACTOR
            End Get
            Set(value As Decimal)
                _MATCHFACTOR = value
            End Set
        End Property
		Public Property REVENUERECOGNITIONTYPECODEID() As Guid
            Get
                Return _REVENUERECOGNITIONTYPECODEID
            End Get
            Set(value As Guid)
                _REVENUERECOGNITIONTYPECODEID = value
            End Set
        End Property
		Public Property ARESETTHROUGHMEMBERDEFAULTINGALLOTHERMEMBERS() As Boolean
            Get
                Return _ARESETTHROUGHMEMBERDEFAULTINGALLOTHERMEMBERS
            End Get
            Set(value As Boolean)
                _ARESETTHROUGHMEMBERDEFAULTINGALLOTHERMEMBERS = value
            End Set
        End Property

        ''' <summary>
        ''' Building a row this way leaves every Guid as Guid.Empty, MATCHFACTOR at 0 and the flag
        ''' False.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(dataListRowValues As String())
            ' The 4 matches the highest index read, which is five values. Indexes 0, 1 and 3 are
            ' all Guids, so a reordering among them would pass conversion and only misplace data.
            ' Index 2 is read as a Decimal and index 4 as a Boolean.
            Call DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, RecognitionDefaultsBetweenConstituentsList.SpecId)
            _SOURCECONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_RECIPIENTCONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_MATCHFACTOR = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
			_REVENUERECOGNITIONTYPECODEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(3))
			_ARESETTHROUGHMEMBERDEFAULTINGALLOTHERMEMBERS = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
        End Sub
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecognitionDefaultsBetweenConstituentsListFilterData
        ''' <summary>
        ''' Both IDs are optional and independent, so a caller can filter by either constituent,
        ''' both, or neither.
        ''' </summary>
        Public Property CONSTITUENTONEID() As Guid?
        Public Property CONSTITUENTTWOID() As Guid?

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim parameterValue As Object = Nothing
            ' Each Guid? without a value boxes to Nothing when assigned to parameterValue.
            ' Example: with only CONSTITUENTONEID set, the item can hold a single value,
            ' Values.Count is 1 and the item is returned. With neither set, an empty Values makes
            ' the method return Nothing.
            parameterValue = CONSTITUENTONEID
            f.SetValueIfNotNull("CONSTITUENTONEID", parameterValue)
            parameterValue = CONSTITUENTTWOID
            f.SetValueIfNotNull("CONSTITUENTTWOID", parameterValue)
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            Else
                Return f
            End If
        End Function
    End Class
End Namespace
