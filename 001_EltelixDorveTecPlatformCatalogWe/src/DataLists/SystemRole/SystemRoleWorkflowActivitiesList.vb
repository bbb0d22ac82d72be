Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.SystemRole

    ''' <summary>
    ''' Provides access to the data list of workflow activities for a system role.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SystemRoleWorkflowActivitiesList

        ''' <summary>
        ''' Private because all members are Shared; the class is never instantiated.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Turns one raw row, one string per column in server order, into a
        ''' SystemRoleWorkflowActivitiesListRow.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As SystemRoleWorkflowActivitiesListRow
            Return New SystemRoleWorkflowActivitiesListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="SystemRoleWorkflowActivitiesList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="recordID">The value that identifies the current record of the parent form. When a form is used to load the
        ''' data list and the data list definition specifies dependence on a parent record, <paramref name="recordID" /> is used as the
        ''' value of the context record ID property of the request. Context record IDs are used when a data list is dependent on a parent
        ''' form.</param>
        ''' <returns>Zero or more <see cref="SystemRoleWorkflowActivitiesListRow" /> objects.</returns>
        ''' <seealso cref="SystemRoleWorkflowActivitiesList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SystemRoleWorkflowActivitiesListRow()
            ' Nothing and the empty string both throw before any service call; a parent record is
            ' required.
            If recordID Is Nothing OrElse recordID.Length = 0 Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' Passed through without any format check here.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="SystemRoleWorkflowActivitiesList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="SystemRoleWorkflowActivitiesListRow" /> objects.</returns>
        ''' <seealso cref="SystemRoleWorkflowActivitiesList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SystemRoleWorkflowActivitiesListRow()
            ' Every raw row goes through _rowFactoryDelegate; a column-count mismatch throws while
            ' the rows are built.
            Return DataListServices.GetListRows( _
                Of SystemRoleWorkflowActivitiesListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Built once from CreateListRow and shared by all GetRows calls.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SystemRoleWorkflowActivitiesListRow) = _
        AddressOf SystemRoleWorkflowActivitiesList.CreateListRow

    End Class

    ''' <summary>
    ''' <p>
    ''' Represents the return type for the datalist <c>SystemRole Workflow Activities</c>.
    ''' </p>
    ''' </summary>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SystemRoleWorkflowActivitiesListRow

        Public Property ID() As Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As Guid)
                _ID = value
            End Set
        End Property
        Private _ID As Guid

        Public Property ITEMTYPE() As Integer
            Get
                Return _ITEMTYPE
            End Get
            Set(ByVal value As Integer)
                _ITEMTYPE = value
            End Set
        End Property
        Private _ITEMTYPE As Integer

        Public Property ASSEMBLYNAME() As String
            Get
                Return _ASSEMBLYNAME
            End Get
            Set(ByVal value As String)
                _ASSEMBLYNAME = value
            End Set
        End Property
        Private _ASSEMBLYNAME As String

        Public Property ACTIVITYCLASS() As String
            Get
                Return _ACTIVITYCLASS
            End Get
            Set(ByVal value As String)
                _ACTIVITYCLASS = value
            End Set
        End Property
        Private _ACTIVITYCLASS As String

        Public Property WEBAPICLIENTASSEMBLYNAME() As String
            Get
                Return _WEBAPICLIENTASSEMBLYNAME
            End Get
            Set(ByVal value As String)
                _WEBAPICLIENTASSEMBLYNAME = value
            End Set
        End Property
        Private _WEBAPICLIENTASSEMBLYNAME As String

        ''' <summary>
        ''' Fields keep their defaults (Guid.Empty, 0, Nothing) until set by hand.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so raw-value construction stays inside this assembly; the index order follows
        ''' the server's columns.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            MyBase.New()

            ' The count passed is the highest index read below, 4 for five values (0 to 4). Keep
            ' it in step with the reads.
            DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, SystemRoleWorkflowActivitiesList.SpecId)

            ' ID comes first and is converted from text to Guid.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0)) ' ID

            ' Integer column, converted from text by DataListUtility.
            _ITEMTYPE = DataListUtility.DataListStringValueToInt(dataListRowValues(1)) ' ITEMTYPE

            ' The remaining three columns are text and are stored without conversion.
            _ASSEMBLYNAME = dataListRowValues(2) ' ASSEMBLYNAME

            _ACTIVITYCLASS = dataListRowValues(3) ' ACTIVITYCLASS

            _WEBAPICLIENTASSEMBLYNAME = dataListRowValues(4) ' WEBAPICLIENTASSEMBLYNAME

        End Sub

    End Class

End Namespace
