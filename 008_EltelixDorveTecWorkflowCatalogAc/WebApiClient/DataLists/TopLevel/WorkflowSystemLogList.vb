Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Wrapper for the workflow log of all instances and the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowSystemLogList

        ''' <summary>
        ''' Spec id that CreateRequest sends to select this list; WorkflowSystemLogListRow passes
        ''' the same id to its column count check, so both refer to one list.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("4771348c-fb81-4034-947c-ba6b769d56b0")

        ''' <summary>
        ''' Built once and shared by every GetRows call; the delegate maps one row's string values
        ''' to a WorkflowSystemLogListRow through CreateListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of WorkflowSystemLogListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' Private so the class is never instantiated; every member is shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Delegate target, and the only route in this class to the row's Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As WorkflowSystemLogListRow
            Return New WorkflowSystemLogListRow(rowValues)
        End Function

        ''' <summary>
        ''' Public so a caller can build a request, change it, and pass it to the request overload
        ''' of GetRows; the filter overload starts from this same request.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As WorkflowSystemLogListFilterData) As WorkflowSystemLogListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = WorkflowSystemLogList.CreateRequest(provider)
            ' Parameters are set only when a filter object is given.
            If (filter IsNot Nothing) Then
                ' BuildDataFormItemForFilter returns Nothing when it collects no values, so
                ' Parameters can end up Nothing even though a filter object was given.
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            ' Hands off to the request overload, so both overloads load rows the same way.
            Return WorkflowSystemLogList.GetRows(provider, request)
        End Function

        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As WorkflowSystemLogListRow()
            ' Returns the array GetListRows builds with the shared row factory; this class adds no
            ' ordering or checks of its own.
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of WorkflowSystemLogListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowSystemLogListRow

        ''' <summary>
        ''' Row identifier; Guid.Empty until the parsing constructor or the ID setter assigns it.
        ''' </summary>
        Private _ID As System.Guid

        ''' <summary>
        ''' Leaves ID as Guid.Empty; rows loaded from the service come through the Friend
        ''' constructor instead.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Runs before index 0 is read, and is keyed by the system log list's SpecId.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, WorkflowSystemLogList.SpecId)
            ' The first string value becomes the row's Guid.
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        End Sub

        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Serializable()> _
    Public NotInheritable Class WorkflowSystemLogListFilterData

        ''' <summary>
        ''' The Nullable fields let an unset value box to Nothing in BuildDataFormItemForFilter, so
        ''' it is told apart from a real date or flag.
        ''' </summary>
        Private _STARTDATE As System.Nullable(Of Date)
        Private _ENDDATE As System.Nullable(Of Date)
        ''' <summary>
        ''' Not nullable, unlike the other fields: a filter whose MAXRECORDS was never assigned
        ''' holds 0 here, which is none of the named MAXRECORDSVALUES members.
        ''' </summary>
        Private _MAXRECORDS As WorkflowSystemLogListFilterData.MAXRECORDSVALUES
        Private _INCLUDEINFORMATIONMESSAGES As System.Nullable(Of Boolean)
        Private _ALERTSTARTDATE As System.Nullable(Of Date)
        Private _ALERTENDDATE As System.Nullable(Of Date)

        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return Me._ENDDATE
            End Get
            Set
                Me._ENDDATE = value
            End Set
        End Property

        Public Property MAXRECORDS() As WorkflowSystemLogListFilterData.MAXRECORDSVALUES
            Get
                Return Me._MAXRECORDS
            End Get
            Set
                Me._MAXRECORDS = value
            End Set
        End Property

        Public Property INCLUDEINFORMATIONMESSAGES() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEINFORMATIONMESSAGES
            End Get
            Set
                Me._INCLUDEINFORMATIONMESSAGES = value
            End Set
        End Property

        Public Property ALERTSTARTDATE() As System.Nullable(Of Date)
            Get
                Return Me._ALERTSTARTDATE
            End Get
            Set
                Me._ALERTSTARTDATE = value
            End Set
        End Property

        Public Property ALERTENDDATE() As System.Nullable(Of Date)
            Get
                Return Me._ALERTENDDATE
            End Get
            Set
                Me._ALERTENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the form item sent as request parameters. It returns Nothing, not an empty item,
        ''' when no filter value was set.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            ' Collects one entry for each value that is set.
            Dim filter As DataFormItem = New DataFormItem
            ' One Object variable is reused for every field; assigning a Nullable with no value
            ' gives Nothing, while a set value boxes to its Date or Boolean.
            Dim objValue As Object = Nothing
            objValue = Me.STARTDATE
            ' Example: with only STARTDATE set, this call gets a boxed Date, while the ENDDATE,
            ' INCLUDEINFORMATIONMESSAGES and alert date calls get Nothing.
            filter.SetValueIfNotNull("STARTDATE", objValue)
            objValue = Me.ENDDATE
            filter.SetValueIfNotNull("ENDDATE", objValue)
            objValue = Me.MAXRECORDS
            ' The enum boxes to a non-null Integer-based value even when it was never assigned
            ' (then 0), so this value is never Nothing here.
            filter.SetValueIfNotNull("MAXRECORDS", objValue)
            objValue = Me.INCLUDEINFORMATIONMESSAGES
            filter.SetValueIfNotNull("INCLUDEINFORMATIONMESSAGES", objValue)
            objValue = Me.ALERTSTARTDATE
            filter.SetValueIfNotNull("ALERTSTARTDATE", objValue)
            objValue = Me.ALERTENDDATE
            filter.SetValueIfNotNull("ALERTENDDATE", objValue)
            ' An empty item becomes Nothing, so the server sees no filter rather than an empty one.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function

        ''' <summary>
        ''' The most log records the list returns.
        ''' </summary>
        Public Enum MAXRECORDSVALUES As Integer
            ''' <summary>
            ''' Each member's underlying Integer equals its record count; for example, _500 is 500.
            ''' </summary>
            _100 = 100
            _500 = 500
            _1000 = 1000
        End Enum

    End Class
End Namespace
