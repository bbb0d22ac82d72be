' Loads interaction categories through the data list service and maps each row into an
' InteractionCategoryListRow with an ID, name, sort method and active flag. GetRows creates a
' request for the fixed spec ID and lets InteractionCategoryListFilterData supply an
' INCLUDEINACTIVE parameter. It then passes the request, with the shared row factory, to
' DataListServices.GetListRows. The filter starts with INCLUDEINACTIVE set to True, so a filter
' that is created and passed unchanged still contributes that value.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	''' <summary>
	''' This list appear on Inteaction Category Smart Part
	''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionCategoryList
        Private Shared ReadOnly _specId As New Guid("7ab08c87-47dc-4acf-bfd5-8d47c1b4a5ed")

        ''' <summary>
        ''' GetListRows can only build rows generically through this delegate, because the row
        ''' constructor it needs takes the string array and is Friend.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of InteractionCategoryListRow) = AddressOf CreateListRow

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared Function CreateListRow(rowValues As String()) As InteractionCategoryListRow
            Return New InteractionCategoryListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter leaves the request untouched. A non-Nothing filter overwrites
        ''' request.Parameters, even with Nothing when its item has no values.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, filter As InteractionCategoryListFilterData) As InteractionCategoryListRow()
            Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' This overload lets a caller send a request that it prepared itself, with or without
        ''' parameters.
        ''' </summary>
        Public Shared Function GetRows(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataListLoadRequest) As InteractionCategoryListRow()
            Return DataListServices.GetListRows(Of InteractionCategoryListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionCategoryListRow
        Private _ID As Guid
		Private _NAME As String
		Private _SORTMETHOD As String
		Private _ISACTIVE As Boolean


        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(value As Guid)
                _ID = value
            End Set
        End Property
		Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(value As String)
                _NAME = value
            End Set
        End Property
		Public Property SORTMETHOD() As String
            Get
                Return _SORTMETHOD
            End Get
            Set(value As String)
                _SORTMETHOD = value
            End Set
        End Property
		Public Property ISACTIVE() As Boolean
            Get
                Return _ISACTIVE
            End Get
            Set(value As Boolean)
                _ISACTIVE = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Friend Sub New(dataListRowValues As String())
            ' The 3 matches the highest index read, which is four values. Index 0 goes through the
            ' Guid converter and index 3 through the Boolean converter. Name and sort method at
            ' indexes 1 and 2 stay as text, so swapping those two columns would go unnoticed.
            Call DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, InteractionCategoryList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_NAME = dataListRowValues(1)
			_SORTMETHOD = dataListRowValues(2)
			_ISACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
        End Sub
    End Class

    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionCategoryListFilterData
        ''' <summary>
        ''' The field is initialised to True rather than Nothing. Only a caller who explicitly sets
        ''' it to Nothing gets a Boolean? with no value here.
        ''' </summary>
        Private _INCLUDEINACTIVE As Boolean? = True
        Public Property INCLUDEINACTIVE() As Boolean?
            Get
                Return _INCLUDEINACTIVE
            End Get
            Set(value As Boolean?)
                _INCLUDEINACTIVE = value
            End Set
        End Property

        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim parameterValue As Object = Nothing
            ' Example: with the default filter, parameterValue holds a boxed True under the name
            ' INCLUDEINACTIVE. With the property set to Nothing, the nullable boxes to Nothing,
            ' and if the item ends up with no values the method returns Nothing.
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
