Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentMergeConfiguration
    ''' <summary>
    ''' Strongly typed class for loading and saving 
    ''' to and from the server.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationEditForm

        ''/// <summary>
        ''///   Execute a DataForm load request for the ConstituentMergeConfigurationEditForm on the server to obtain previously saved data.
        ''/// </summary>
        ''/// <param name="recordID">The ID of the record to load</param>
        ''/// <returns>The <see cref="ConstituentMergeConfigurationEditFormData">ConstituentMergeConfigurationEditFormData</see>.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentMergeConfigurationEditFormData
            ' The record ID is set on a fresh request from CreateLoadRequest, so the load always
            ' targets this form's spec ID.
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            req = CreateLoadRequest(provider)
            req.RecordID = recordID
            Return LoadData(provider, req)
        End Function 'LoadData


        ''/// <summary>
        ''///   Execute a DataForm load request for the ConstituentMergeConfigurationEditForm on the server to obtain previously saved data.
        ''/// </summary>
        ''/// <returns>The <see cref="ConstituentMergeConfigurationEditFormData">ConstituentMergeConfigurationEditFormData</see>.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentMergeConfigurationEditFormData
            Return DataFormServices.GetFormData(Of ConstituentMergeConfigurationEditFormData)(provider, request)
        End Function 'LoadData


        ''' <summary>
        ''' Callers can adjust the returned request before passing it to the LoadData overload that
        ''' takes a request.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ' <summary>
        'Gets the ID of the data form used to generate this class
        '</summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Identifies this form to the server. Load requests built here and
        ''' ConstituentMergeConfigurationEditFormData both use it, so changing it moves both to
        ''' another form.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("1bb4d234-e16a-46a9-9b16-168b18d06dc5")

        ''' <summary>
        ''' Private so the class is never instantiated and exposes only shared members.
        ''' </summary>
        Private Sub New()
        End Sub

    End Class
End Namespace
