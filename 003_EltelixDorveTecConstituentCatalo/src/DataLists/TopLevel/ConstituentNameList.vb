' Fetches constituent names with their lookup ids, optionally narrowed to one constituent. When a
' filter is given, its CONSTITUENTID becomes the request's parameter form before GetRows runs.
' GetRows gives the shared row factory to DataListServices.GetListRows, and the factory turns each
' string row into a ConstituentNameListRow by position.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentNameList

        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid = New Guid("{5856454f-c4dc-4b72-a118-68e453ce0861}")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Created once per type and reused for every load, so all rows are built by the Friend
        ''' constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentNameListRow) = New DataListRowFactoryDelegate(Of ConstituentNameListRow)(AddressOf CreateListRow)
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentNameListRow
            Return New ConstituentNameListRow(rowValues)
        End Function


        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Parameters is replaced only when a filter object is given. A filter whose form gets no
        ''' values makes Parameters Nothing.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentNameListFilterData) As ConstituentNameListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function


        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentNameListRow()
            Return DataListServices.GetListRows(Of ConstituentNameListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentNameListRow
        'All private members.
        Private _NAME As String
        Private _LOOKUPID As String

        ''' <summary>
        ''' The constituent&apos;s name
        ''' </summary>
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as the raw string from column 1, not converted to a GUID like the ids in the merge
        ''' lists.
        ''' </summary>
        Public Property LOOKUPID() As String
            Get
                Return _LOOKUPID
            End Get
            Set(ByVal value As String)
                _LOOKUPID = value
            End Set
        End Property


        Public Sub New()
        End Sub


        ''' <summary>
        ''' This constructor helps when we need to load a business object from a flat row of 
        ''' datalist output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Runs before either column is read. Both columns are stored as plain strings with no
            ' conversion.
            DataListServices.ValidateDataListOutputColumnCount(1, dataListRowValues, ConstituentNameList.SpecId)

            _NAME = dataListRowValues(0)
            _LOOKUPID = dataListRowValues(1)
        End Sub

    End Class

    ''' <summary>
    ''' ConstituentNameListFilterData
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentNameListFilterData
        ''' <summary>
        ''' When left unset, this boxes to Nothing in BuildDataFormItemForFilter, while a set GUID
        ''' boxes to a Guid object.
        ''' </summary>
        Public Property CONSTITUENTID() As Nullable(Of Guid)


        ''' <summary>
        ''' Builds a new form on each call that holds at most the CONSTITUENTID entry, and returns
        ''' Nothing instead of an empty form.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filterDataForm As DataFormItem = New DataFormItem()
            Dim datumAsObject As Object
            datumAsObject = Me.CONSTITUENTID
            filterDataForm.SetValueIfNotNull("CONSTITUENTID", datumAsObject)

            'Only return the filter if we actually have one or more values
            If filterDataForm.Values Is Nothing OrElse filterDataForm.Values.Count = 0 Then
                Return Nothing
            End If
            Return filterDataForm
        End Function

    End Class

End Namespace
