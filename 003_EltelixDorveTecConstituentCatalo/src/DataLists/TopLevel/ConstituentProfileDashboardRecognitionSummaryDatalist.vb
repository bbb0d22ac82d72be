' Exposes static entry points for loading a recognition-summary data list. CreateRequest builds a
' DataListLoadRequest for SpecId. The filter overload of GetRows attaches the filter's
' DataFormItem as request parameters when a filter is given. The request overload passes the
' provider, the shared factory field and the request to DataListServices.GetListRows. The
' constructor is private, so the class is used only through its Shared members.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    '''<summary>Represents the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardRecognitionSummaryDatalist
        
        '''<summary>The List Spec metadata ID.</summary>
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>List row factory delegate.</summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardRecognitionSummaryDatalistRow)
        
        '''<summary>This class contains only static members and does not need to be instantiated.</summary>
        Private Sub New()
            ' Private, so no instance can be created from outside the class; all access goes
            ' through the Shared members.
            MyBase.New
        End Sub
        
        '''<summary>The List Spec metadata ID.</summary>
        Public Shared ReadOnly Property SpecId() As Global.System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        '''<summary>Creates a list row.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardRecognitionSummaryDatalistRow
            Return New ConstituentProfileDashboardRecognitionSummaryDatalistRow(rowValues)
        End Function
        
        '''<summary>Create a request which can later be filtered, and then load the rows.</summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        '''<summary>Loads the rows.</summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardRecognitionSummaryDatalistFilterData) As ConstituentProfileDashboardRecognitionSummaryDatalistRow()
            ' Each call starts from a new request; a Nothing filter leaves its Parameters
            ' untouched.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            ' Resolves to the DataListLoadRequest overload, which performs the load.
            Return GetRows(provider, request)
        End Function
        
        '''<summary>Loads the rows.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRecognitionSummaryDatalistRow()
            ' Returns the array from GetListRows directly, with no filtering or copying here.
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProfileDashboardRecognitionSummaryDatalistRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
End Namespace
