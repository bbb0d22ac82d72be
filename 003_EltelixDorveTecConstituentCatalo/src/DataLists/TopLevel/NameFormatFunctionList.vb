' Fetches the functions available in name formatting and maps each row into a
' NameFormatFunctionListRow. Besides an ID and display text, each row carries three Boolean flags.
' GetRows(provider) takes no filter: it creates a request for the fixed spec ID and hands it, with
' the shared row factory, to DataListServices.GetListRows. The Friend row constructor then
' validates the column count and converts each position.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' This list contains functions in naming
	''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class NameFormatFunctionList
        Private Shared ReadOnly _specId As New Guid("1dff84c0-7ac0-4389-bd97-9943c9c1362c")

        ''' <summary>
        ''' The generic loader cannot pass a string array to a constructor by itself, so this shared
        ''' delegate does it through CreateListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of NameFormatFunctionListRow) = AddressOf CreateListRow

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As NameFormatFunctionListRow
            Return New NameFormatFunctionListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' The request carries no parameters, so the result depends only on the spec ID.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider) As NameFormatFunctionListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Use this overload when the request needs changes after CreateRequest and before loading.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As NameFormatFunctionListRow()
            Return DataListServices.GetListRows(Of NameFormatFunctionListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class NameFormatFunctionListRow
        Private _ID As Guid
		Private _DISPLAY As String
		Private _HOUSEHOLDNAMEFORMAT As Boolean
		Private _USERDEFINED As Boolean
		Private _ISJOINTFUNCTION As Boolean


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property DISPLAY() As String
            Get
                Return _DISPLAY
            End Get
            Set(value As String)
                _DISPLAY = value
            End Set
        End Property
		Public Property HOUSEHOLDNAMEFORMAT() As Boolean
            Get
                Return _HOUSEHOLDNAMEFORMAT
            End Get
            Set(value As Boolean)
                _HOUSEHOLDNAMEFORMAT = value
            End Set
        End Property
		Public Property USERDEFINED() As Boolean
            Get
                Return _USERDEFINED
            End Get
            Set(value As Boolean)
                _USERDEFINED = value
            End Set
        End Property
		Public Property ISJOINTFUNCTION() As Boolean
            Get
                Return _ISJOINTFUNCTION
            End Get
            Set(value As Boolean)
                _ISJOINTFUNCTION = value
            End Set
        End Property

        ''' <summary>
        ''' The parameterless form leaves ID as Guid.Empty, DISPLAY as Nothing and all three flags
        ''' False.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The 4 matches the highest index read, which is five values. Indexes 2 to 4 all go
        ''' through the same Boolean converter, so if the service reordered those three columns the
        ''' flags would be silently exchanged rather than failing conversion.
        ''' </summary>
        Friend Sub New(dataListRowValues As String())
            Call DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, NameFormatFunctionList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_DISPLAY = dataListRowValues(1)
			_HOUSEHOLDNAMEFORMAT = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
			_USERDEFINED = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
			_ISJOINTFUNCTION = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
        End Sub
    End Class
End Namespace
