' Loads the stored values of the educational history attribute edit form, which is identified by a
' fixed spec id. A load request is created for that spec id, given a record ID, and passed to
' DataFormServices.GetFormData. That call returns the values typed as
' EducationalHistoryAttributeEditFormData.
#Region "   Namespaces "
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.EducationalHistoryAttribute

    '''------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''   EducationalHistoryAttributeEditForm - loads the educational history attribute edit form.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EducationalHistoryAttributeEditForm

        Private Shared ReadOnly _specId As Guid = New Guid("ce0fdd83-0ba6-4a61-88f2-65ce44a6041a")

        ''' <summary>
        ''' Private, so the class is used only through its shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As EducationalHistoryAttributeEditFormData
            ' The request is created first so that it carries the spec id; only RecordID is added
            ' here before the other overload makes the call.
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID

            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As EducationalHistoryAttributeEditFormData
            Return DataFormServices.GetFormData(Of EducationalHistoryAttributeEditFormData)(provider, request)
        End Function

    End Class

End Namespace
