Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Constituent

'''<summary>
''' Provides static enumerations of form codes and related data clases.
''' </summary>
Public NotInheritable Class IndividualRecordAddFormCodes

    Private Sub New()
    End Sub

#Region "GENDERCODEVALUES code values"

    Public Shared Function GENDERCODEVALUES_GetList() As String()
        Dim list(2) As String
        list(IndividualRecordAddFormData.GENDERCODEVALUES.Unknown) = "Unknown"
        list(IndividualRecordAddFormData.GENDERCODEVALUES.Male) = "Male"
        list(IndividualRecordAddFormData.GENDERCODEVALUES.Female) = "Female"
        Return list
    End Function

    Public Shared Function GENDERCODEVALUES_GetId(description As String) As IndividualRecordAddFormData.GENDERCODEVALUES
        Select Case description
            Case "Unknown"
                Return IndividualRecordAddFormData.GENDERCODEVALUES.Unknown
            Case "Male"
                Return IndividualRecordAddFormData.GENDERCODEVALUES.Male
            Case "Female"
                Return IndividualRecordAddFormData.GENDERCODEVALUES.Female
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function GENDERCODEVALUES_GetDescription(id As IndividualRecordAddFormData.GENDERCODEVALUES) As String
        Select Case id
            Case IndividualRecordAddFormData.GENDERCODEVALUES.Unknown
                Return "Unknown"
            Case IndividualRecordAddFormData.GENDERCODEVALUES.Male
                Return "Male"
            Case IndividualRecordAddFormData.GENDERCODEVALUES.Female
                Return "Female"
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

End Class

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualRecordAddForm
    Private Shared ReadOnly _specId As System.Guid

    Shared Sub New()
        _specId = New System.Guid("F3BA60BE-E515-4288-B25F-B74D6051A7E2")
    End Sub

    Private Sub New()
        MyBase.New
    End Sub

#Region "Public Properties"

    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

#End Region

#Region "Public Shared Methods"

    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddFormData
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualRecordAddFormData
        Return DataFormServices.GetFormData(Of IndividualRecordAddFormData)(provider, request)
    End Function

#End Region

End Class


End Namespace
