Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchConstituentUpdate

    ''' <summary>
    ''' Every member is shared, and the class holds only the entry points for the one edit form
    ''' named by _specId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentUpdateBatchRowEditForm

        ' prevent instantiation
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The Spec ID for the edit form.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("0a0c691a-6517-42f1-bec2-67a214825ea6")

        ''' <summary>
        ''' Gets the Spec ID for the edit form.
        ''' </summary>
        ''' <value>
        ''' <para>The Spec ID for the edit form</para>
        ''' </value>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property


        ''' <summary>
        ''' Exposed so callers can set more request fields before handing the request to the
        ''' LoadData overload that takes one.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            ' The spec ID picks which edit form the service loads, so every request built here
            ' targets this form only.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Load the Edit form presentation to data.
        ''' </summary>
        ''' <param name="provider">The DorveTecWebServiceProvider for the instance against which to perform the operation.</param>
        ''' <param name="recordID">The ID of the record to edit (empty for an Add operation)</param>
        ''' <returns>A ConstituentUpdateBatchRowEditFormData instance containing the form data.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentUpdateBatchRowEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' RecordID is the only field this overload sets. Every other field stays as
            ' CreateLoadRequest left it.
            request.RecordID = recordID

            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Load the Edit form presentation to data.
        ''' </summary>
        ''' <param name="provider">The DorveTecWebServiceProvider for the instance against which to perform the operation.</param>
        ''' <param name="request">Provides additional information about the requested data.</param>
        ''' <returns>A ConstituentUpdateBatchRowEditFormData instance containing the form data.</returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentUpdateBatchRowEditFormData
            ' The reply is read into ConstituentUpdateBatchRowEditFormData, whose code enums the
            ' Codes class turns into display text.
            Return DataFormServices.GetFormData(Of ConstituentUpdateBatchRowEditFormData)(provider, request)
        End Function


    End Class

End Namespace
