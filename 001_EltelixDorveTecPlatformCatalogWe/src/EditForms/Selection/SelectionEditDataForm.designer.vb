#If Not DISABLE_WEBJS_BBMETAL Then

Option Strict On
Option Explicit On
Option Compare Binary
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace EditForms.Selection

    ''' <summary>
    ''' Generated data form class.
    ''' </summary>
    ''' <remarks>
    ''' This class contains the following members:
    ''' </remarks>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SelectionEditDataForm
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Gets the data form instance id that identifies the <c>SelectionEditDataForm</c> data form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Creates a new <see cref="ServiceProxy.DataFormLoadRequest"></see> instance that may be used to load the <c>SelectionEditDataForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Load the <c>SelectionEditDataForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="recordID">The record that this data form will display.  When the record is <c>nothing</c>
        ''' or is an empty string, the new record editor for the data form is displayed.  When the record is not empty,
        ''' the data is loaded from the database and the existing record editor for the data form is displayed.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As SelectionEditDataFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Load the <c>SelectionEditDataForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest"></see> request parameters used to load the data form.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As SelectionEditDataFormData
            Return DataFormServices.GetFormData(Of SelectionEditDataFormData)(provider, request)
        End Function
    End Class

End Namespace
#End If
