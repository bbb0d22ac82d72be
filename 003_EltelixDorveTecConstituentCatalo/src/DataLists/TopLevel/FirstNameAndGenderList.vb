' Loads the Quick Add list of first names with their gender from the data list service and maps
' each returned row to a typed object. FirstNameAndGenderList builds a load request tied to its
' fixed spec ID. It can attach parameters produced by FirstNameAndGenderListFilterData, then hands
' the request and a row factory to DataListServices.GetListRows. Each raw string array becomes a
' FirstNameAndGenderListRow through the Friend constructor, which checks the column count and
' reads positions 0 to 2.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' List for Quick Add.
	''' </summary>
    ''' <filterparameters>[FIRSTNAME]</filterparameters>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FirstNameAndGenderList
        Private Shared ReadOnly _specId As New Guid("6548fe7b-7d2f-42cf-9fd5-4aa8ded28c82")

        ''' <summary>
        ''' A generic type parameter with the New constraint can only be built through a
        ''' parameterless constructor. This shared delegate is how GetListRows reaches the Friend
        ''' constructor that takes a row's string array.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of FirstNameAndGenderListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' The constructor is private so the class cannot be instantiated, because every member is
        ''' Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As FirstNameAndGenderListRow
            Return New FirstNameAndGenderListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' When filter is Nothing, the request is sent exactly as CreateRequest built it. Otherwise
        ''' its Parameters are replaced by the filter's item, which can itself be Nothing when the
        ''' item ends up with no values.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As FirstNameAndGenderListFilterData) As FirstNameAndGenderListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Callers can take a request from CreateRequest, adjust it, and pass it here to skip the
        ''' filter step entirely.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As FirstNameAndGenderListRow()
            Return DataListServices.GetListRows(Of FirstNameAndGenderListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FirstNameAndGenderListRow
        Private _ID As Guid
		Private _FIRSTNAME As String
		Private _GENDER As String


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property FIRSTNAME() As String
            Get
                Return _FIRSTNAME
            End Get
            Set(value As String)
                _FIRSTNAME = value
            End Set
        End Property
		Public Property GENDER() As String
            Get
                Return _GENDER
            End Get
            Set(value As String)
                _GENDER = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Friend Sub New(dataListRowValues As String())
            ' The 2 passed matches the highest index read, which is indexes 0 to 2, or three
            ' values.
            Call DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, FirstNameAndGenderList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_FIRSTNAME = dataListRowValues(1)
			_GENDER = dataListRowValues(2)
        End Sub
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FirstNameAndGenderListFilterData
        Public Property FIRSTNAME() As String

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim parameterValue As Object = Nothing
            ' The String is handed on as an Object as it stands. If the item holds no values
            ' afterwards, the method returns Nothing, so the request carries no parameters at all
            ' rather than an empty item.
            parameterValue = FIRSTNAME
            f.SetValueIfNotNull("FIRSTNAME", parameterValue)
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            Else
                Return f
            End If
        End Function
    End Class
End Namespace
