Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Wrapper for the workflow triggers list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowTriggersDataList

        ''' <summary>
        ''' Spec id sent by CreateRequest and also used by the row's column count check.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("9528a8c2-a6e1-4410-9aac-764cdf432653")

        ''' <summary>
        ''' Shared factory passed to GetListRows; it turns one row's strings into a
        ''' WorkflowTriggersDataListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of WorkflowTriggersDataListRow) = AddressOf CreateListRow

        ''' <summary>
        ''' No instances; all members are shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Delegate target and the class's route to the row's Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As WorkflowTriggersDataListRow
            Return New WorkflowTriggersDataListRow(rowValues)
        End Function

        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' This list takes no filter and no record ID, so the request goes out exactly as
        ''' CreateRequest builds it.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As WorkflowTriggersDataListRow()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = WorkflowTriggersDataList.CreateRequest(provider)
            Return WorkflowTriggersDataList.GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Accepts a request that the caller may have changed after CreateRequest.
        ''' </summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As WorkflowTriggersDataListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of WorkflowTriggersDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class

    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowTriggersDataListRow

        ''' <summary>
        ''' Guid.Empty until it is assigned.
        ''' </summary>
        Private _ID As System.Guid

        Public Sub New()
            MyBase.New
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Runs before index 0 is read and is keyed by this list's SpecId.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(0, dataListRowValues, WorkflowTriggersDataList.SpecId)
            ' The first value is parsed to the row's Guid.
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
End Namespace
