' Loads the relationship configurations and maps each row into a RelationshipConfigurationListRow.
' Each row carries an ID, a description, a gender, the applies-to and relates-to text, and three
' Boolean flags. GetRows creates a request for the fixed spec ID and can attach an INCLUDEINACTIVE
' parameter from RelationshipConfigurationListFilterData. It then passes the request, with the
' shared row factory, to DataListServices.GetListRows. The Friend row constructor validates the
' column count and converts each of the eight positions.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' List of configurations of relationship, used in Relationship Configurations smart part
	''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationList
        Private Shared ReadOnly _specId As New Guid("365f4cfc-09ce-46eb-8c93-ccfb53eb9ba8")

        ''' <summary>
        ''' Passing this shared delegate is how the generic loader reaches the Friend constructor
        ''' that takes the raw values.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RelationshipConfigurationListRow) = AddressOf CreateListRow

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As RelationshipConfigurationListRow
            Return New RelationshipConfigurationListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' With a filter, request.Parameters is replaced by the filter's item, which is Nothing
        ''' when INCLUDEINACTIVE has no value. Without a filter, the request stays as built.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As RelationshipConfigurationListFilterData) As RelationshipConfigurationListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' This overload takes a request the caller has prepared, bypassing the filter object.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As RelationshipConfigurationListRow()
            Return DataListServices.GetListRows(Of RelationshipConfigurationListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationListRow
        Private _ID As Guid
		Private _DESCRIPTION As String
		Private _ACTIVE As Boolean
		Private _GENDER As String
		Private _APPLIESTO As String
		Private _RELATESTO As String
		Private _ISEMPLOYEEERLATIONSHIPTYPE As Boolean
		Private _ISPEERRELATIONSHIPTYPE As Boolean


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(value As String)
                _DESCRIPTION = value
            End Set
        End Property
		Public Property ACTIVE() As Boolean
            Get
                Return _ACTIVE
            End Get
            Set(value As Boolean)
                _ACTIVE = value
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
		Public Property APPLIESTO() As String
            Get
                Return _APPLIESTO
            End Get
            Set(value As String)
                _APPLIESTO = value
            End Set
        End Property
		Public Property RELATESTO() As String
            Get
                Return _RELATESTO
            End Get
            Set(value As String)
                _RELATESTO = value
            End Set
        End Property
		Public Property ISEMPLOYEEERLATIONSHIPTYPE() As Boolean
            Get
                Return _ISEMPLOYEEERLATIONSHIPTYPE
            End Get
            Set(value As Boolean)
                _ISEMPLOYEEERLATIONSHIPTYPE = value
            End Set
        End Property
		Public Property ISPEERRELATIONSHIPTYPE() As Boolean
            Get
                Return _ISPEERRELATIONSHIPTYPE
            End Get
            Set(value As Boolean)
                _ISPEERRELATIONSHIPTYPE = value
            End Set
        End Property

        ''' <summary>
        ''' A row built this way has ID as Guid.Empty, every string Nothing and every flag False.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(dataListRowValues As String())
            ' The 7 matches the highest index read, which is eight values. Text sits at indexes 1,
            ' 3, 4 and 5. Booleans sit at indexes 2, 6 and 7 and all use the same converter, so
            ' moving columns among those positions would misassign data without a conversion
            ' failure.
            Call DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, RelationshipConfigurationList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_DESCRIPTION = dataListRowValues(1)
			_ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
			_GENDER = dataListRowValues(3)
			_APPLIESTO = dataListRowValues(4)
			_RELATESTO = dataListRowValues(5)
			_ISEMPLOYEEERLATIONSHIPTYPE = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
			_ISPEERRELATIONSHIPTYPE = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
        End Sub
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationListFilterData
        ''' <summary>
        ''' This auto-property starts as Nothing. That differs from
        ''' InteractionCategoryListFilterData, whose INCLUDEINACTIVE starts as True, so a fresh
        ''' filter here supplies no value unless one is set.
        ''' </summary>
        Public Property INCLUDEINACTIVE() As Boolean?

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim parameterValue As Object = Nothing
            ' Example: with INCLUDEINACTIVE left unset, the nullable boxes to Nothing, and if
            ' Values is then empty the method returns Nothing. Setting it to False still yields a
            ' boxed False, which is a value.
            parameterValue = INCLUDEINACTIVE
            f.SetValueIfNotNull("INCLUDEINACTIVE", parameterValue)
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            Else
                Return f
            End If
        End Function
    End Class
End Namespace
