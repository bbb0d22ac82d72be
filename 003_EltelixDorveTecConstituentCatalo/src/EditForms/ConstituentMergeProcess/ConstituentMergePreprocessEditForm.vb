Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentMergeProcess
    ''' <summary>
    ''' Strongly typed class for loading and saving 
    ''' to and from the server.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergePreprocessEditForm

        ''/// <summary>
        ''///   Execute a DataForm load request for the ConstituentMergePreprocessEditForm on the server to obtain previously saved data.
        ''/// </summary>
        ''/// <param name="recordID">The ID of the record to load</param>
        ''/// <returns>The <see cref="ConstituentMergePreprocessEditFormData">ConstituentMergePreprocessEditFormData</see>.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentMergePreprocessEditFormData
            ' The record ID is set on a fresh request from CreateLoadRequest, so the load always
            ' targets this form's spec ID.
            Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            req = CreateLoadRequest(provider)
            req.RecordID = recordID
            Return LoadData(provider, req)
        End Function 'LoadData


        ''/// <summary>
        ''///   Execute a DataForm load request for the ConstituentMergePreprocessEditForm on the server to obtain previously saved data.
        ''/// </summary>
        ''/// <returns>The <see cref="ConstituentMergePreprocessEditFormData">ConstituentMergePreprocessEditFormData</see>.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentMergePreprocessEditFormData
            Return DataFormServices.GetFormData(Of ConstituentMergePreprocessEditFormData)(provider, request)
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
        ''' Differs from the spec ID of ConstituentMergePreprocessEditForm2, so the two classes load
        ''' different server forms even though they share a namespace.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("60680621-5b6e-4682-82f8-cdf2d432c359")

        ''' <summary>
        ''' Private so the class is never instantiated and exposes only shared members.
        ''' </summary>
        Private Sub New()
        End Sub

    End Class
End Namespace
