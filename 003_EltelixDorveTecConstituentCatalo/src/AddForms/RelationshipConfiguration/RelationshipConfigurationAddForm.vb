' Maps gender choices between display captions and the GENDERCODEVALUES enum of
' RelationshipConfigurationAddFormData, and loads that form's data. GetList supplies the three
' captions, GetId turns a caption into the enum value, and GetDescription does the reverse. All
' three must list the same members. RelationshipConfigurationAddForm builds a load request keyed
' by its shared spec id and has DataFormServices fill a RelationshipConfigurationAddFormData.
#Region "Namespace imports"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.Linq
Imports System.Collections.Generic
#End Region
#Region "FormData classes"
Namespace AddForms.RelationshipConfiguration
    Public NotInheritable Class RelationshipConfigurationAddFormCodes
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Returns the captions in the order Any, Male, Female. A new array is created on each
        ''' call, so callers may change it without affecting later calls.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Return New String() {"Any", "Male", "Female"}
        End Function

        ''' <summary>
        ''' Compares the caption against the three strings; for example "Male" gives
        ''' GENDERCODEVALUES.Male. Any other string, Nothing included, falls out of the Select and
        ''' throws ArgumentOutOfRangeException naming description.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES

            Select Case description
                Case "Any"
                    Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES.Any
                Case "Male"
                    Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES.Male
                Case "Female"
                    Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES.Female
            End Select
            Throw New ArgumentOutOfRangeException("description")
        End Function

        ''' <summary>
        ''' Inverse of GetId, but lenient: an enum value outside the three members yields
        ''' String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES) As String
            Select Case id
                Case Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES.Any
                    Return "Any"
                Case Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData.GENDERCODEVALUES.Female
                    Return "Female"
            End Select
            Return String.Empty ' unknown item not resolvable to the list
        End Function
    End Class 'end FORMCODES class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationAddForm
        ''' <summary>
        ''' Shared id used for every load request this class builds and returned by SpecId.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function 'create load request

        ''' <summary>
        ''' Loads without a context record, sending the request exactly as CreateLoadRequest built
        ''' it.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As RelationshipConfigurationAddFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)

            Return LoadData(provider, request)
        End Function 'load data

        ''' <summary>
        ''' Hands the request to DataFormServices.GetFormData, which returns the typed data;
        ''' exceptions propagate to the caller.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipConfigurationAddFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipConfigurationAddFormData)(provider, request)
        End Function 'load form data
    End Class 'end class
End Namespace
#End Region
