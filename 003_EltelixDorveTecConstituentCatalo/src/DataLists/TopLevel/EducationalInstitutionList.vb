' Static loader for educational institution rows. GetRows(provider) builds a plain request for
' SpecId through CreateRequest and forwards it. GetRows(provider, request) hands the request and
' the shared row factory to DataListServices.GetListRows, so callers that need to change the
' request can build it themselves first.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class EducationalInstitutionList
        
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' This factory is created once for the type and maps each returned string array to an
        ''' EducationalInstitutionListRow through that row's Friend constructor.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of EducationalInstitutionListRow) = AddressOf CreateListRow
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Private Shared Function CreateListRow(ByVal rowValues As String()) As EducationalInstitutionListRow
            Return New EducationalInstitutionListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
            Return DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As EducationalInstitutionListRow()
            Dim request As WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' This list has no filter class, so nothing is set on Parameters before forwarding.
            Return GetRows(provider, request)
        End Function
        
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataListLoadRequest) As EducationalInstitutionListRow()
            Return DorveTec.WebAPI.DataListServices.GetListRows(Of EducationalInstitutionListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
End Namespace
