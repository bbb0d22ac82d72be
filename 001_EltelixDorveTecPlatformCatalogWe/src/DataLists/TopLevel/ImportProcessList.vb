#If Not BB_DISABLE_DATALIST Then
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
''' <summary>
''' Static entry point for the import process list. It keeps no per-call state, so each load builds
''' a fresh request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ImportProcessList
    
    Private Shared ReadOnly _specId As Guid
    
    ''' <summary>
    ''' Id of the list datalistspec: Import Process List
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Runs once before first use, so SpecId is set before any request is built.
    ''' </summary>
    Shared Sub New()
        ' Selects the list on the server. Changing it makes every request here target a different
        ' list.
        _specId = New Guid("f755b4cb-68cb-4b7f-a238-5390a46dd353")
        
    End Sub
    
    ''' <summary>
    ''' Private, so the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The row DB type for rows returned from ImportProcessList
    ''' </summary>
    ''' <param name="rowValues">data from the srv collection</param>
    ''' <returns>converts row data to the DB type</returns>
    Private Shared Function CreateListRow(ByVal rowValues As String()) As ImportProcessListRow
        Return New ImportProcessListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Create a DataListLoadRequest for the ImportProcessList
    ''' </summary>
    ''' <param name="provider">the DorveTecWebServiceProvider pointing to the web server</param>
    ''' <returns>DataListLoadRequest for this list</returns>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function
    
    ''' <summary>
    ''' Load rows of the Import Process List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="filter">user filter for the list</param>
    ''' <returns>array of <see cref="ImportProcessListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ImportProcessListFilterData) As ImportProcessListRow()
        Dim request As DataListLoadRequest = CreateRequest(provider)
        ' With no filter, Parameters is left as CreateRequest set it.
        If (Not (filter) Is Nothing) Then
            ' This may assign Nothing, in which case the request carries no Parameters.
            request.Parameters = filter.BuildDataFormItemForFilter
        End If
        Return GetRows(provider, request)
    End Function
    
    ''' <summary>
    ''' Load rows of the Import Process List
    ''' </summary>
    ''' <param name="provider">DorveTecWebServiceProvider</param>
    ''' <param name="request">defines list and filter (optional)</param>
    ''' <returns>array of <see cref="ImportProcessListRow"/></returns>
    Public Overloads Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ImportProcessListRow()
        ' Nothing here checks the request's spec id. Use CreateRequest to get a request for this
        ' list.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ImportProcessListRow)(provider, _rowFactoryDelegate, request)
    End Function
    
    ''' <summary>
    ''' delegate method for creating a ImportProcessListRow
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ImportProcessListRow) = AddressOf CreateListRow
    
End Class
End Namespace
#End If
