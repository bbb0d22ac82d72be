#Region " Imports "

Imports System

Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.NameFormatFunction

    ''' <summary>
    ''' Load helpers for the name-format function form, keyed by the spec ID below. The class has
    ''' only shared members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class NameFormatFunctionEditDataForm

#Region " class definition "

    ' guid for this class's data form
    Private Shared ReadOnly _specId As Guid

    ' prevent instantiation
    Private Sub New()
        ' Private, so the class is used only through its shared members.
        MyBase.New
    End Sub

    ' static constructor, for initialization actions
    Shared Sub New()

        ' this guid needs to be hard coded here for SOAP operations
        ' and then matched with the xml.spec value for REST operations
        _specId = New Guid("efb63d54-37ed-1e59-5741-3a9b827aa43c")

    End Sub

#End Region

#Region " Create load request "

    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Dim result As DataFormLoadRequest
        result = DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        Return result
    End Function

    ''' <summary>
    ''' Sets the record ID on a new request for this spec and loads the result as
    ''' NameFormatFunctionEditDataFormData.
    ''' </summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As System.String) As NameFormatFunctionEditDataFormData
        Dim request As DataFormLoadRequest
        Dim result As NameFormatFunctionEditDataFormData

        request = CreateLoadRequest(provider)
        request.RecordID = recordID
        result = LoadData(provider, request)
        Return result
    End Function

    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As NameFormatFunctionEditDataFormData
        Return DataFormServices.GetFormData(Of NameFormatFunctionEditDataFormData)(provider, request)
    End Function

#End Region

#Region " Properties "

    ''' <summary>
    ''' Returns the class level data form spec id.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

#End Region

End Class
End Namespace
