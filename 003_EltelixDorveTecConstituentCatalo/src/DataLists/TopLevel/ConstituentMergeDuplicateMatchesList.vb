' Loads the rows that pair a source constituent with the target it is to be merged into, and
' returns them as typed objects. A caller can build a request with CreateRequest and pass it to
' GetRows. It can also hand GetRows a filter, whose TARGETID and SOURCEID are first turned into
' request parameters. DataListServices.GetListRows receives the shared row factory, which calls
' the Friend row constructor with each string array. That constructor maps columns by position
' into the eight row fields. SpecId is shared by request building and the row constructor's column
' check.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Has only shared members, and the private constructor stops anyone from creating an instance.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeDuplicateMatchesList

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Names the data list the server loads. The same value goes into every request and into
        ''' the column check of each parsed row, so changing it here changes both.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{aacc2e74-5f1d-4fea-b7d9-9f255a07c926}")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Created once when the class is first used and reused by every GetRows call. It gives
        ''' GetListRows access to the Friend row constructor, which code outside the assembly cannot
        ''' call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentMergeDuplicateMatchesListRow) = New DataListRowFactoryDelegate(Of ConstituentMergeDuplicateMatchesListRow)(AddressOf CreateListRow)
        Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentMergeDuplicateMatchesListRow
            Return New ConstituentMergeDuplicateMatchesListRow(rowValues)
        End Function


        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Builds a fresh request and replaces its Parameters only when a filter object is passed.
        ''' If that filter's form ends up with no values, Parameters is set to Nothing rather than
        ''' left as CreateRequest made it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentMergeDuplicateMatchesListFilterData) As ConstituentMergeDuplicateMatchesListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return GetRows(provider, request)
        End Function


        ''' <summary>
        ''' Sends a request the caller may have adjusted. Nothing is added to it here, and the row
        ''' type decides how each returned row is parsed.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentMergeDuplicateMatchesListRow()
            Return DataListServices.GetListRows(Of ConstituentMergeDuplicateMatchesListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeDuplicateMatchesListRow
        'All private members.
        Private _SOURCEID As Guid
        Private _TARGETID As Guid
        Private _SOURCENAME As String
        Private _TARGETNAME As String
        Private _ISINCLUDED As Boolean
        Private _ARERELATED As Boolean
        Private _COMMENT As String
        Private _ROWDATA As String

        ''' <summary>
        ''' Source lookup id to be merged into the target
        ''' </summary>
        Public Property SOURCEID() As Guid
            Get
                Return _SOURCEID
            End Get
            Set(ByVal value As Guid)
                _SOURCEID = value
            End Set
        End Property

        ''' <summary>
        ''' Target lookup (chosen master)
        ''' </summary>
        Public Property TARGETID() As Guid
            Get
                Return _TARGETID
            End Get
            Set(ByVal value As Guid)
                _TARGETID = value
            End Set
        End Property

        ''' <summary>
        ''' Name of the source to be merged
        ''' </summary>
        Public Property SOURCENAME() As String
            Get
                Return _SOURCENAME
            End Get
            Set(ByVal value As String)
                _SOURCENAME = value
            End Set
        End Property

        ''' <summary>
        ''' Name of the target (chosen master)
        ''' </summary>
        Public Property TARGETNAME() As String
            Get
                Return _TARGETNAME
            End Get
            Set(ByVal value As String)
                _TARGETNAME = value
            End Set
        End Property

        ''' <summary>
        ''' Field denoting whether or not the source record should be cleared for merge
        ''' </summary>
        Public Property ISINCLUDED() As Boolean
            Get
                Return _ISINCLUDED
            End Get
            Set(ByVal value As Boolean)
                _ISINCLUDED = value
            End Set
        End Property

        ''' <summary>
        ''' Set from column 5 by the row constructor through DataListStringValueToBool.
        ''' </summary>
        Public Property ARERELATED() As Boolean
            Get
                Return _ARERELATED
            End Get
            Set(ByVal value As Boolean)
                _ARERELATED = value
            End Set
        End Property

        ''' <summary>
        ''' Comment to be added to process (if different from default)
        ''' </summary>
        Public Property COMMENT() As String
            Get
                Return _COMMENT
            End Get
            Set(ByVal value As String)
                _COMMENT = value
            End Set
        End Property

        ''' <summary>
        ''' Row data
        ''' </summary>
        Public Property ROWDATA() As String
            Get
                Return _ROWDATA
            End Get
            Set(ByVal value As String)
                _ROWDATA = value
            End Set
        End Property


        Public Sub New()
        End Sub


        ''' <summary>
        ''' This constructor helps when we need to load a business object from a flat row of 
        ''' datalist output.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            ' Runs before any column is indexed and is given this list's SpecId, so a row of the
            ' wrong shape is reported against this data list.
            DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, ConstituentMergeDuplicateMatchesList.SpecId)

            ' Columns are read strictly by position: 0 and 1 are GUIDs, 2 and 3 names, 4 and 5
            ' flags, 6 the comment and 7 the row data. The list's output must keep this order, or
            ' values land in the wrong fields.
            _SOURCEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _TARGETID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
            _SOURCENAME = dataListRowValues(2)
            _TARGETNAME = dataListRowValues(3)
            _ISINCLUDED = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            _ARERELATED = DataListUtility.DataListStringValueToBool(dataListRowValues(5))
            _COMMENT = dataListRowValues(6)
            _ROWDATA = dataListRowValues(7)
        End Sub


    End Class

    ''' <summary>
    ''' Both filter values are strings rather than GUIDs and are passed to the form as they are.
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentMergeDuplicateMatchesListFilterData

        ''' <summary>
        ''' TargetId to be merged into
        ''' </summary>
        Public Property TARGETID() As String
        ''' <summary>
        ''' SourceId to be merged
        ''' </summary>
        Public Property SOURCEID() As String


        ''' <summary>
        ''' Puts TARGETID and then SOURCEID on a new form under the parameter names the list
        ''' expects. A new form is built on each call, so later changes to the properties do not
        ''' reach a form already returned.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filterDataForm As DataFormItem = New DataFormItem()
            Dim datumAsObject As Object
            datumAsObject = Me.TARGETID
            filterDataForm.SetValueIfNotNull("TARGETID", datumAsObject)

            datumAsObject = Me.SOURCEID
            filterDataForm.SetValueIfNotNull("SOURCEID", datumAsObject)

            'Only return the filter if we actually have one or more values
            If filterDataForm.Values Is Nothing OrElse filterDataForm.Values.Count = 0 Then
                ' The check covers Values being Nothing as well as being empty, so a form that
                ' never received a value yields Nothing, which GetRows then stores in the
                ' request's Parameters.
                Return Nothing
            End If
            Return filterDataForm
        End Function

    End Class

End Namespace
